''' <summary>
''' SMS settings: the rows of Settings_Smssettings that General_Class.Send_sms reads when a voucher
''' is saved (by Subform and Action): the message, the queries that give the sender and receiver
''' numbers, an optional condition query and the gateway URL. Send_sms queues each message in
''' Settings_Smsdetails.
''' </summary>
Public Class frmSMSSETTINGS

    Private Sub frmSMSSETTINGS_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DGV.Rows.Clear()
        For Each R As DataRow In Sql_Table("SELECT ISNULL(Name,'') AS Name,ISNULL(Form,'') AS Form,ISNULL(Subform,'') AS Subform,ISNULL(Action,'') AS Action,ISNULL(Message,'') AS Message,ISNULL(Sender,'') AS Sender,ISNULL(Receiver,'') AS Receiver,ISNULL(condition,'') AS condition,ISNULL(url,'') AS url,ISNULL(Status,0) AS Status FROM Settings_Smssettings").Rows
            DGV.Rows.Add(R("Name"), R("Form"), R("Subform"), R("Action"), R("Message"), R("Sender"), R("Receiver"), R("condition"), R("url"), R("Status"))
        Next
    End Sub

    Private Function CellText(ByVal Row As DataGridViewRow, ByVal Col As DataGridViewColumn) As String
        Return Convert.ToString(Row.Cells(Col.Index).Value)
    End Function

    ''' <summary>
    ''' The grid replaces the table's rows (the table has no key), in one transaction. Rows with
    ''' neither a Subform nor an Action are left out, since Send_sms could never pick them.
    ''' </summary>
    Private Sub BTN_SAVE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_SAVE.Click
        DGV.EndEdit()
        Dim Statements As New List(Of KeyValuePair(Of String, Object()))
        Statements.Add(New KeyValuePair(Of String, Object())("DELETE FROM Settings_Smssettings", New Object() {}))
        For Each Row As DataGridViewRow In DGV.Rows
            If Row.IsNewRow Then Continue For
            If CellText(Row, SSubform) = "" AndAlso CellText(Row, SAction) = "" Then Continue For
            Statements.Add(New KeyValuePair(Of String, Object())("INSERT INTO Settings_Smssettings (Name,Form,Subform,Action,Message,Sender,Receiver,condition,url,Status) VALUES (@P0,@P1,@P2,@P3,@P4,@P5,@P6,@P7,@P8,@P9)",
                New Object() {CellText(Row, SName), CellText(Row, SForm), CellText(Row, SSubform), CellText(Row, SAction), CellText(Row, SMessage), CellText(Row, SSender), CellText(Row, SReceiver), CellText(Row, SCondition), CellText(Row, SUrl), CInt(Val(CellText(Row, SStatus)))}))
        Next
        If AdminBatch(Statements) Then MsgBox("Stored Successfully")
    End Sub

    Private Sub BTN_CLOSE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_CLOSE.Click
        Me.Close()
    End Sub
End Class
