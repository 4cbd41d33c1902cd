Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
''' <summary>
''' Manual e-way bill JSON: lists the period's B2B sales bills (from the E_Invoice view) and writes the ticked
''' ones as one JSON file in the e-way bill bulk format (a version and the list of bills), for upload on the e-way bill portal.
''' </summary>
Public Class GST_Return_JSON_EWay
    Public Invoicevalue As String = ""
    Public GST_Condition As String = ""
    Public SubTitle As String = "E-Way Bill JSON"

    Private Sub GST_Return_JSON_EWay_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Hosted in the tax report's panel (no MDI parent): fill it.
        If Not TopLevel AndAlso MdiParent Is Nothing Then Dock = DockStyle.Fill
        FromDate.DateTime = New Date(Today.Year, Today.Month, 1)
        ToDate.DateTime = Today
        LoadBills()
    End Sub

    Private Sub BTN_Show_Click(sender As Object, e As EventArgs) Handles BTN_Show.Click
        LoadBills()
    End Sub

    Public Sub LoadBills()
        Try
            Dim dt = GST_Data.EInvoiceBills(FromDate.DateTime, ToDate.DateTime, GST_Condition)
            GST_Data.Show(DGV, dt, SubTitle)
            For Each c As DataGridViewColumn In DGV.Columns
                c.ReadOnly = (c.Name <> "Select")
            Next
        Catch ex As Exception
            Error_Update("E-invoice JSON: " & ex.Message)
        End Try
    End Sub

    ''' <summary>The bill numbers ticked in the grid.</summary>
    Public Function SelectedBills() As List(Of String)
        Dim l As New List(Of String)
        DGV.EndEdit()
        For Each r As DataGridViewRow In DGV.Rows
            If Not r.IsNewRow AndAlso CBool(If(IsDBNull(r.Cells("Select").Value), False, r.Cells("Select").Value)) Then l.Add(Convert.ToString(r.Cells("VNo").Value))
        Next
        Return l
    End Function

    ''' <summary>Writes the bills as an e-way bill JSON file and returns how many were written.</summary>
    Public Function WriteJson(ByVal FileName As String, ByVal Bills As List(Of String)) As Integer
        Dim arr As New JArray
        For Each v In Bills
            Dim o = GST_Data.EWayJson(v)
            If o IsNot Nothing Then arr.Add(o)
        Next
        Dim root As New JObject From {{"version", "1.0.0621"}, {"billLists", arr}}
        IO.File.WriteAllText(FileName, root.ToString(Formatting.Indented))
        Return arr.Count
    End Function

    Private Sub BTN_Json_Click(sender As Object, e As EventArgs) Handles BTN_Json.Click
        Try
            Dim bills = SelectedBills()
            If bills.Count = 0 Then MsgBox("Tick the bills to write") : Exit Sub
            Using S As New SaveFileDialog With {.Filter = "JSON|*.json", .FileName = "EWayBill_" & Format(Now, "yyyyMMdd_HHmm") & ".json"}
                If S.ShowDialog = Windows.Forms.DialogResult.OK Then
                    MsgBox(WriteJson(S.FileName, bills) & " Bill(s) Written")
                End If
            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
