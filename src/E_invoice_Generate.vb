Imports Newtonsoft.Json.Linq
''' <summary>
''' Generates, cancels and looks up GST e-invoices (IRN) and e-way bills for the period's sales bills through
''' the e-invoice API helpers of General_Class (EInvoice, EinvoiceIRNCancel, EinvoiceGetEWay,
''' EinvoiceIRNUpdate), and stores what the API answers on the bill (Sales_Header IRNCode, AckNo, AckDate,
''' SignedInvoice, SignedQR, EInvCancel, EInvCancelDate, Ewaybillno, EWayBDate, EWayBillValid).
''' </summary>
Public Class E_invoice_Generate
    ''' <summary>
    ''' Holds the raw text of the latest API answer from any of the four bill actions. Each call
    ''' overwrites it, so after a batch it holds only the last bill's answer.
    ''' </summary>
    Public LastResponse As String = ""

    ''' <summary>
    ''' Opens on the current month, from its first day to today, and lists that period at once.
    ''' </summary>
    Private Sub E_invoice_Generate_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FromDate.DateTime = New Date(Today.Year, Today.Month, 1)
        ToDate.DateTime = Today
        LoadBills()
    End Sub

    Private Sub BTN_Show_Click(sender As Object, e As EventArgs) Handles BTN_Show.Click
        LoadBills()
    End Sub

    ''' <summary>
    ''' Rebinds the grid to the period's sales bills and makes every column except the Select tick
    ''' read-only. RunOnSelected calls it after each batch, so the grid shows the stored IRN, e-way
    ''' bill and cancel state. A failure goes to Error_Update and is not rethrown.
    ''' </summary>
    Public Sub LoadBills()
        Try
            GST_Data.Show(DGV, GST_Data.EInvoiceBills(FromDate.DateTime, ToDate.DateTime), "E-Invoice")
            For Each c As DataGridViewColumn In DGV.Columns
                c.ReadOnly = (c.Name <> "Select")
            Next
        Catch ex As Exception
            Error_Update("E-invoice: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the VNo of the grid's current row, or "" when no row is current. RunOnSelected falls
    ''' back on it when nothing is ticked.
    ''' </summary>
    Private Function CurrentBill() As String
        If DGV.CurrentRow Is Nothing Then Return ""
        Return Convert.ToString(DGV.CurrentRow.Cells("VNo").Value)
    End Function

    ''' <summary>The answer as JSON, or Nothing when it is not JSON (the helpers return an error text then).</summary>
    Private Function Parse(ByVal Response As String) As JObject
        ' Text that JObject.Parse rejects, such as a plain message or a JSON array, gives Nothing
        ' instead of an exception. ErrorText then returns that text as the error.
        Try
            Return JObject.Parse(Response)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Builds the message to show. When the answer was not parsed it is the raw text. Otherwise it
    ''' is one "code: message" line per ErrorDetails entry, joined with CRLF, or "" when the JSON
    ''' lists no errors. For example, two entries give two lines.
    ''' </summary>
    Private Function ErrorText(ByVal Response As String, ByVal o As JObject) As String
        If o Is Nothing Then Return Response
        Dim errs = o("ErrorDetails")
        If errs IsNot Nothing AndAlso errs.HasValues Then Return String.Join(vbCrLf, errs.Select(Function(x) CStr(x("ErrorCode")) & ": " & CStr(x("ErrorMessage"))))
        Return ""
    End Function

    ''' <summary>Registers the bill and stores its IRN. Returns "" when done, else the API's message.</summary>
    Public Function GenerateIRN(ByVal VNo As String) As String
        ' ISNULL turns a NULL IRN or cancel mark into "", so both can be compared as strings
        ' below.
        Dim st = Sql_Table(SqlOnError.Raise, "SELECT ISNULL(IRNCode,'') AS IRN, ISNULL(EInvCancel,'') AS C FROM Sales_Header WHERE VNo=@p0", VNo)
        If st.Rows.Count = 0 Then Return "No bill " & VNo
        ' An existing IRN blocks a new one only while the cancel mark is empty. A bill marked
        ' cancelled may be registered again.
        If PrintSql.Str(st.Rows(0), "IRN") <> "" AndAlso PrintSql.Str(st.Rows(0), "C") = "" Then Return "The bill " & VNo & " has an IRN already"
        LastResponse = EInvoice(VNo)
        Dim o = Parse(LastResponse)
        Dim err = ErrorText(LastResponse, o)
        ' A JSON answer without errors but also without an Irn still counts as a failure, and the
        ' raw answer is returned so the user sees what came back. o("Irn") is read only once err
        ' is empty.
        If err <> "" OrElse o("Irn") Is Nothing Then Return If(err = "", LastResponse, err)
        ' Besides the acknowledgement fields, this clears the cancel mark and date, so a
        ' re-registered bill no longer shows as cancelled.
        Sql_Execute(SqlOnError.Raise, "UPDATE Sales_Header SET IRNCode=@p0, AckNo=@p1, AckDate=@p2, SignedInvoice=@p3, SignedQR=@p4, EInvCancel=NULL, EInvCancelDate=NULL WHERE VNo=@p5",
                      CStr(o("Irn")), CStr(o("AckNo")), CStr(o("AckDt")), CStr(o("SignedInvoice")), CStr(o("SignedQRCode")), VNo)
        Return ""
    End Function

    ''' <summary>Cancels the bill's IRN and marks the bill. Returns "" when done, else the API's message.</summary>
    Public Function CancelIRN(ByVal VNo As String) As String
        ' Convert.ToString turns a missing bill or a NULL IRN into "", so both end in the "has no
        ' IRN" answer.
        Dim irn = Convert.ToString(Sql_Scalar(SqlOnError.Raise, "SELECT IRNCode FROM Sales_Header WHERE VNo=@p0", VNo))
        If irn.Trim = "" Then Return "The bill " & VNo & " has no IRN"
        LastResponse = EinvoiceIRNCancel(VNo, irn)
        Dim o = Parse(LastResponse)
        Dim err = ErrorText(LastResponse, o)
        ' Success is judged only by the presence of CancelDate in the answer.
        If err <> "" OrElse o("CancelDate") Is Nothing Then Return If(err = "", LastResponse, err)
        ' Only the first 10 characters of CancelDate are stored. EInvCancel='Yes' is the mark that
        ' GenerateIRN tests before allowing a new IRN.
        Sql_Execute(SqlOnError.Raise, "UPDATE Sales_Header SET EInvCancel='Yes', EInvCancelDate=@p0 WHERE VNo=@p1", Strings.Left(CStr(o("CancelDate")), 10), VNo)
        Return ""
    End Function

    ''' <summary>Generates the e-way bill for the bill's IRN from the transport details saved on the bill.</summary>
    Public Function GenerateEWay(ByVal VNo As String) As String
        ' ISNULL gives each transport field a default, so the checks below only have to test for
        ' empty text. Date is read raw for the document-date fallback.
        Dim t = Sql_Table(SqlOnError.Raise, "SELECT ISNULL(IRNCode,'') AS Irn, ISNULL(Distance,0) AS Distance, ISNULL(TransMode,'') AS TransMode, ISNULL(Transporter,'') AS Transporter, " &
                               "ISNULL(TransDocNo,'') AS TransDocNo, ISNULL(TransDocDate,'') AS TransDocDate, ISNULL(SVehicle,'') AS VehNo, ISNULL(VehType,'') AS VehType, Date FROM Sales_Header WHERE VNo=@p0", VNo)
        If t.Rows.Count = 0 Then Return "No bill " & VNo
        Dim r = t.Rows(0)
        ' The e-way bill is requested against the stored IRN, so a bill without one stops here.
        If PrintSql.Str(r, "Irn") = "" Then Return "Generate the IRN of " & VNo & " first"
        ' The mode and vehicle type are stored as the sales screen sets them ("1-Road", "Regular"); the API takes
        ' their codes, the first letter.
        Dim mode = Strings.Left(PrintSql.Str(r, "TransMode").Trim, 1)
        ' A bill with no saved mode is sent mode "1".
        If mode = "" Then mode = "1"
        Dim docDt = PrintSql.Str(r, "TransDocDate").Trim
        ' Without a transport document date, the bill's own date is sent as dd/MM/yyyy.
        If docDt = "" Then docDt = Format(r("Date"), "dd/MM/yyyy")
        Dim vt = Strings.Left(PrintSql.Str(r, "VehType").Trim, 1)
        ' A bill with no saved vehicle type is sent "R".
        If vt = "" Then vt = "R"
        ' Distance is sent as whole-number text, and CInt rounds half to even, so 12.5 becomes
        ' "12" and 12.6 becomes "13". The mode is wrapped in double quotes, the fifth argument is
        ' empty, and spaces are removed from the vehicle number.
        LastResponse = EinvoiceGetEWay(VNo, PrintSql.Str(r, "Irn"), CStr(CInt(PrintSql.Dec(r, "Distance"))), """" & mode & """", "", PrintSql.Str(r, "Transporter"), docDt,
                                       PrintSql.Str(r, "TransDocNo"), PrintSql.Str(r, "VehNo").Replace(" ", ""), vt)
        Dim o = Parse(LastResponse)
        Dim err = ErrorText(LastResponse, o)
        If err <> "" OrElse o("EwbNo") Is Nothing Then Return If(err = "", LastResponse, err)
        ' EwbDt is cut to its first 10 characters, while EwbValidTill is stored exactly as
        ' received.
        Sql_Execute(SqlOnError.Raise, "UPDATE Sales_Header SET Ewaybillno=@p0, EWayBDate=@p1, EWayBillValid=@p2 WHERE VNo=@p3", CStr(o("EwbNo")), Strings.Left(CStr(o("EwbDt")), 10), CStr(o("EwbValidTill")), VNo)
        Return ""
    End Function

    ''' <summary>Reads the IRN the API holds for the bill (when it was registered elsewhere) and stores it.</summary>
    Public Function GetIRN(ByVal VNo As String) As String
        ' Only the bill date is read. A Nothing result from Sql_Scalar is taken to mean there is
        ' no such bill.
        Dim d = Sql_Scalar(SqlOnError.Raise, "SELECT Date FROM Sales_Header WHERE VNo=@p0", VNo)
        If d Is Nothing Then Return "No bill " & VNo
        LastResponse = EinvoiceIRNUpdate(VNo, Format(CDate(d), "dd/MM/yyyy"))
        Dim o = Parse(LastResponse)
        Dim err = ErrorText(LastResponse, o)
        If err <> "" OrElse o("Irn") Is Nothing Then Return If(err = "", LastResponse, err)
        ' Unlike GenerateIRN, the cancel mark follows the API's Status: "CNL" stores 'Yes' and any
        ' other status stores NULL. EInvCancelDate is left as it was.
        Sql_Execute(SqlOnError.Raise, "UPDATE Sales_Header SET IRNCode=@p0, AckNo=@p1, AckDate=@p2, SignedInvoice=@p3, SignedQR=@p4, EInvCancel=@p5 WHERE VNo=@p6",
                      CStr(o("Irn")), CStr(o("AckNo")), CStr(o("AckDt")), CStr(o("SignedInvoice")), CStr(o("SignedQRCode")), If(CStr(o("Status")) = "CNL", "Yes", Nothing), VNo)
        Return ""
    End Function

    ''' <summary>
    ''' Runs one action on each ticked bill, or on the current row's bill when none is ticked. It
    ''' records one line per bill: "Done" for a "" result, otherwise the returned or thrown message,
    ''' so one failing bill does not stop the rest. The grid is reloaded once at the end and all
    ''' lines are shown in one box titled Name.
    ''' </summary>
    Private Sub RunOnSelected(ByVal Job As Func(Of String, String), ByVal Name As String)
        Dim bills As New List(Of String)
        ' EndEdit commits a tick that is still being edited; without it the last click would not
        ' count.
        DGV.EndEdit()
        For Each r As DataGridViewRow In DGV.Rows
            ' A DBNull tick counts as unticked, and the grid's new-row placeholder is skipped.
            If Not r.IsNewRow AndAlso CBool(If(IsDBNull(r.Cells("Select").Value), False, r.Cells("Select").Value)) Then bills.Add(Convert.ToString(r.Cells("VNo").Value))
        Next
        If bills.Count = 0 AndAlso CurrentBill() <> "" Then bills.Add(CurrentBill())
        If bills.Count = 0 Then MsgBox("Select a bill") : Exit Sub
        Dim msgs As New List(Of String)
        For Each v In bills
            Dim m As String
            Try
                m = Job(v)
            Catch ex As Exception
                m = ex.Message
            End Try
            msgs.Add(v & ": " & If(m = "", "Done", m))
        Next
        ' Reloading also clears every tick, because EInvoiceBills sets Select to False on each
        ' row.
        LoadBills()
        MsgBox(String.Join(vbCrLf, msgs), , Name)
    End Sub

    Private Sub BTN_Generate_Click(sender As Object, e As EventArgs) Handles BTN_Generate.Click
        RunOnSelected(AddressOf GenerateIRN, "Generate IRN")
    End Sub

    Private Sub BTN_Cancel_Click(sender As Object, e As EventArgs) Handles BTN_Cancel.Click
        ' Only cancelling asks for confirmation before the batch runs.
        If MsgBox("Cancel the IRN of the selected bill(s)?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then RunOnSelected(AddressOf CancelIRN, "Cancel IRN")
    End Sub

    Private Sub BTN_EWay_Click(sender As Object, e As EventArgs) Handles BTN_EWay.Click
        RunOnSelected(AddressOf GenerateEWay, "E-Way Bill")
    End Sub

    Private Sub BTN_GetIrn_Click(sender As Object, e As EventArgs) Handles BTN_GetIrn.Click
        RunOnSelected(AddressOf GetIRN, "Get IRN")
    End Sub
End Class
