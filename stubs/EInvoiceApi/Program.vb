' Stand-in for the GST e-invoice / e-way bill HTTP API that General_Class (EInvoice, EinvoiceIRNCancel,
' EinvoiceGetEWay, EinvoiceIRNUpdate, SendRequest) calls, written for this program. It listens on 127.0.0.1
' only and answers:
'   POST /api/v1/auth/login           {"userId","password","gst"}         -> {"token":"…","Status":1,…}
'   POST /api/v1/einvoice/irn         e-invoice JSON (schema 1.1), Bearer -> {"Irn":…,"AckNo":…,"AckDt":…,…}
'   POST /api/v1/einvoice/irn/cancel  {"Irn","CnlRsn","CnlRem"}, Bearer   -> {"Irn":…,"CancelDate":…}
'   POST /api/v1/einvoice/eway        {"Irn","Distance",…}, Bearer        -> {"EwbNo":…,"EwbDt":…,"EwbValidTill":…}
'   POST /api/v1/einvoice/get-irn/doc {"docType","docNum","docDate"}, Bearer -> the IRN details of that document
' The login token's value is the first string value of its answer, as the helpers read it (Split("""")(3)).
' The IRN is the SHA-256 hash (hex) of seller GSTIN, financial year, document type and number, as the GST
' system forms it; a document registered twice is refused (error 2150, Duplicate IRN). Business errors are
' answered with HTTP 200 and {"Status":0,"ErrorDetails":[…]}; a missing or unknown token with HTTP 401.
' Usage: EInvoiceApi [--port 5050] [--store file.json]
Imports System.Net
Imports System.IO
Imports System.Text
Imports System.Text.Json
Imports System.Text.Json.Nodes
Imports System.Security.Cryptography
Imports System.Globalization

Module Program
    Private ReadOnly Tokens As New Dictionary(Of String, (Gstin As String, Expires As DateTime))
    Private Irns As New Dictionary(Of String, JsonObject)(StringComparer.OrdinalIgnoreCase)
    Private StorePath As String = ""
    Private ReadOnly Gate As New Object
    Private AckCounter As Long = 0

    Function Main(args As String()) As Integer
        Dim port As Integer = 5050
        For i = 0 To args.Length - 1
            If args(i) = "--port" AndAlso i + 1 < args.Length Then port = Integer.Parse(args(i + 1))
            If args(i) = "--store" AndAlso i + 1 < args.Length Then StorePath = args(i + 1)
        Next
        LoadStore()
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        listener.Start()
        Console.WriteLine($"e-invoice API stand-in listening on http://127.0.0.1:{port}/")
        While True
            Dim ctx = listener.GetContext()
            Threading.ThreadPool.QueueUserWorkItem(Sub(state) Handle(ctx))
        End While
        Return 0
    End Function

    Private Sub LoadStore()
        If StorePath = "" OrElse Not File.Exists(StorePath) Then Return
        Dim root = JsonNode.Parse(File.ReadAllText(StorePath)).AsObject()
        For Each kv In root
            Irns(kv.Key) = kv.Value.AsObject()
        Next
        AckCounter = Irns.Count
    End Sub

    Private Sub SaveStore()
        If StorePath = "" Then Return
        Dim root As New JsonObject()
        For Each kv In Irns
            root(kv.Key) = JsonNode.Parse(kv.Value.ToJsonString())
        Next
        File.WriteAllText(StorePath, root.ToJsonString(New JsonSerializerOptions With {.WriteIndented = True}))
    End Sub

    Private Sub Handle(ctx As HttpListenerContext)
        Dim status As Integer = 200
        Dim answer As String
        Try
            Dim body As String
            Using r As New StreamReader(ctx.Request.InputStream, Encoding.UTF8)
                body = r.ReadToEnd()
            End Using
            Dim path = ctx.Request.Url.AbsolutePath.TrimEnd("/"c).ToLowerInvariant()
            Console.WriteLine($"{DateTime.Now:HH:mm:ss} {ctx.Request.HttpMethod} {path}")
            If ctx.Request.HttpMethod <> "POST" Then
                status = 405 : answer = ErrorJson("405", "Only POST is served")
            ElseIf path = "/api/v1/auth/login" Then
                answer = Login(ParseObject(body))
            Else
                Dim gstin = CheckToken(ctx.Request.Headers("Authorization"))
                If gstin Is Nothing Then
                    status = 401 : answer = ErrorJson("1005", "Invalid Token")
                Else
                    SyncLock Gate
                        Select Case path
                            Case "/api/v1/einvoice/irn" : answer = GenerateIrn(gstin, ParseObject(body))
                            Case "/api/v1/einvoice/irn/cancel" : answer = CancelIrn(gstin, ParseObject(body))
                            Case "/api/v1/einvoice/eway" : answer = GenerateEway(gstin, ParseObject(body))
                            Case "/api/v1/einvoice/get-irn/doc" : answer = GetIrnByDoc(gstin, ParseObject(body))
                            Case Else : status = 404 : answer = ErrorJson("404", "Unknown address " & path)
                        End Select
                    End SyncLock
                End If
            End If
        Catch ex As JsonException
            answer = ErrorJson("2000", "Invalid JSON: " & ex.Message)
        Catch ex As Exception
            status = 500 : answer = ErrorJson("5000", ex.Message)
        End Try
        Try
            Dim bytes = Encoding.UTF8.GetBytes(answer)
            ctx.Response.StatusCode = status
            ctx.Response.ContentType = "application/json; charset=utf-8"
            ctx.Response.ContentLength64 = bytes.Length
            ctx.Response.OutputStream.Write(bytes, 0, bytes.Length)
            ctx.Response.Close()
        Catch
        End Try
    End Sub

    Private Function ParseObject(body As String) As JsonObject
        Return JsonNode.Parse(body).AsObject()
    End Function

    Private Function Str(o As JsonObject, name As String) As String
        If o Is Nothing Then Return ""
        For Each kv In o
            If String.Equals(kv.Key, name, StringComparison.OrdinalIgnoreCase) Then
                If kv.Value Is Nothing Then Return ""
                If kv.Value.GetValueKind() = JsonValueKind.String Then Return kv.Value.GetValue(Of String)()
                Return kv.Value.ToJsonString()
            End If
        Next
        Return ""
    End Function

    Private Function Obj(o As JsonObject, name As String) As JsonObject
        For Each kv In o
            If String.Equals(kv.Key, name, StringComparison.OrdinalIgnoreCase) AndAlso kv.Value IsNot Nothing AndAlso kv.Value.GetValueKind() = JsonValueKind.Object Then Return kv.Value.AsObject()
        Next
        Return Nothing
    End Function

    Private Function Num(o As JsonObject, name As String) As Decimal
        Dim d As Decimal
        Decimal.TryParse(Str(o, name), NumberStyles.Any, CultureInfo.InvariantCulture, d)
        Return d
    End Function

    Private Function ErrorJson(code As String, message As String) As String
        Dim o As New JsonObject From {{"Status", 0}, {"ErrorDetails", New JsonArray(New JsonObject From {{"ErrorCode", code}, {"ErrorMessage", message}})}}
        Return o.ToJsonString()
    End Function

    Private Function Sha256Hex(text As String) As String
        Return Convert.ToHexString(SHA256.HashData(Encoding.UTF8.GetBytes(text))).ToLowerInvariant()
    End Function

    Private Function Login(req As JsonObject) As String
        ' Any non-empty userId and password are accepted here; the real service checks them
        ' against the taxpayer's registered API credentials.
        Dim user = Str(req, "userId"), pass = Str(req, "password"), gst = Str(req, "gst").Trim().ToUpperInvariant()
        If user = "" OrElse pass = "" Then Return ErrorJson("1001", "userId and password are required")
        ' Only the length of the GSTIN is checked, here and for the buyer further on; the GST
        ' system also checks its format and its check digit.
        If gst.Length <> 15 Then Return ErrorJson("1002", "Invalid GSTIN of the taxpayer: '" & gst & "'")
        Dim token = Sha256Hex(user & "|" & gst & "|" & Guid.NewGuid().ToString("N")).Substring(0, 40)
        Dim expires = DateTime.Now.AddHours(6)
        SyncLock Gate
            Tokens(token) = (gst, expires)
        End SyncLock
        Dim o As New JsonObject From {{"token", token}, {"Status", 1}, {"UserName", user}, {"Gstin", gst}, {"TokenExpiry", expires.ToString("yyyy-MM-dd HH:mm:ss")}}
        Return o.ToJsonString()
    End Function

    Private Function CheckToken(header As String) As String
        If header Is Nothing OrElse Not header.StartsWith("Bearer ", StringComparison.OrdinalIgnoreCase) Then Return Nothing
        Dim t = header.Substring(7).Trim()
        SyncLock Gate
            Dim v As (Gstin As String, Expires As DateTime)
            If Tokens.TryGetValue(t, v) AndAlso v.Expires > DateTime.Now Then Return v.Gstin
        End SyncLock
        Return Nothing
    End Function

    Private Function ParseDocDate(s As String) As DateTime
        Dim d As DateTime
        If DateTime.TryParseExact(s.Trim(), {"dd/MM/yyyy", "d/M/yyyy", "dd-MM-yyyy", "yyyy-MM-dd", "dd/MM/yyyy HH:mm:ss"}, CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then Return d
        Throw New FormatException("Invalid document date '" & s & "' (dd/MM/yyyy)")
    End Function

    Private Function FinancialYear(d As DateTime) As String
        Dim y = If(d.Month >= 4, d.Year, d.Year - 1)
        Return y & "-" & ((y + 1) Mod 100).ToString("00")
    End Function

    Private Function DocKey(gstin As String, typ As String, no As String, fy As String) As String
        Return gstin.ToUpperInvariant() & fy & typ.ToUpperInvariant() & no.Trim().ToUpperInvariant()
    End Function

    Private Function GenerateIrn(gstin As String, inv As JsonObject) As String
        Dim doc = Obj(inv, "DocDtls"), seller = Obj(inv, "SellerDtls"), buyer = Obj(inv, "BuyerDtls"), vals = Obj(inv, "ValDtls")
        If doc Is Nothing OrElse seller Is Nothing OrElse buyer Is Nothing OrElse vals Is Nothing Then Return ErrorJson("2100", "DocDtls, SellerDtls, BuyerDtls and ValDtls are required")
        Dim sGstin = Str(seller, "Gstin").Trim().ToUpperInvariant()
        If sGstin <> gstin Then Return ErrorJson("2163", "The seller GSTIN " & sGstin & " is not the GSTIN of the token (" & gstin & ")")
        If Str(buyer, "Gstin").Trim().Length <> 15 Then Return ErrorJson("3028", "Buyer GSTIN '" & Str(buyer, "Gstin") & "' is invalid")
        Dim typ = Str(doc, "Typ"), no = Str(doc, "No")
        If no.Trim() = "" Then Return ErrorJson("2101", "Document number is required")
        Dim docDate As DateTime
        Try
            docDate = ParseDocDate(Str(doc, "Dt"))
        Catch ex As FormatException
            Return ErrorJson("2102", ex.Message)
        End Try
        Dim items As JsonArray = Nothing
        For Each kv In inv
            If String.Equals(kv.Key, "ItemList", StringComparison.OrdinalIgnoreCase) AndAlso kv.Value IsNot Nothing AndAlso kv.Value.GetValueKind() = JsonValueKind.Array Then items = kv.Value.AsArray()
        Next
        If items Is Nothing OrElse items.Count = 0 Then Return ErrorJson("2103", "ItemList is empty")
        Dim assessableSum As Decimal = 0
        For Each it In items
            assessableSum += Num(it.AsObject(), "AssAmt")
        Next
        If Math.Abs(assessableSum - Num(vals, "AssVal")) > 1D Then Return ErrorJson("2172", $"Total assessable value {Num(vals, "AssVal")} differs from the sum of the items' assessable amounts {assessableSum}")

        Dim fy = FinancialYear(docDate)
        Dim irn = Sha256Hex(DocKey(gstin, typ, no, fy))
        If Irns.ContainsKey(irn) AndAlso Str(Irns(irn), "Status") = "ACT" Then
            Return ErrorJson("2150", "Duplicate IRN")
        End If
        AckCounter += 1
        Dim ackNo = Long.Parse(DateTime.Now.ToString("yyMMdd")) * 1000000000L + (Math.Abs(irn.GetHashCode()) Mod 100000L) * 10000L + AckCounter Mod 10000L
        Dim ackDt = DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss")
        Dim qrPayload As New JsonObject From {{"SellerGstin", gstin}, {"BuyerGstin", Str(buyer, "Gstin")}, {"DocNo", no}, {"DocTyp", typ}, {"DocDt", docDate.ToString("dd/MM/yyyy")}, {"TotInvVal", Num(vals, "TotInvVal")}, {"ItemCnt", items.Count}, {"Irn", irn}, {"IrnDt", ackDt}}
        ' SignedInvoice and SignedQRCode are only Base64 of plain JSON with no signature, unlike
        ' the GST system, which returns both as JWTs signed by the registration portal.
        Dim rec As New JsonObject From {
            {"AckNo", ackNo}, {"AckDt", ackDt}, {"Irn", irn},
            {"SignedInvoice", Convert.ToBase64String(Encoding.UTF8.GetBytes(inv.ToJsonString()))},
            {"SignedQRCode", Convert.ToBase64String(Encoding.UTF8.GetBytes(qrPayload.ToJsonString()))},
            {"Status", "ACT"}, {"EwbNo", Nothing}, {"EwbDt", Nothing}, {"EwbValidTill", Nothing},
            {"DocTyp", typ}, {"DocNo", no}, {"DocDt", docDate.ToString("dd/MM/yyyy")}, {"TotInvVal", Num(vals, "TotInvVal")}, {"Gstin", gstin}}
        Irns(irn) = rec
        SaveStore()
        Return Answer(rec)
    End Function

    Private Function Answer(rec As JsonObject) As String
        Dim o As New JsonObject From {{"Status", 1}}
        For Each k In {"AckNo", "AckDt", "Irn", "SignedInvoice", "SignedQRCode", "Status", "EwbNo", "EwbDt", "EwbValidTill", "CancelDate"}
            If rec.ContainsKey(k) Then o(k) = If(rec(k) Is Nothing, Nothing, JsonNode.Parse(rec(k).ToJsonString()))
        Next
        o("Status") = If(Str(rec, "Status") = "CNL", "CNL", "ACT")
        Return o.ToJsonString()
    End Function

    Private Function CancelIrn(gstin As String, req As JsonObject) As String
        Dim irn = Str(req, "Irn").Trim()
        If Not Irns.ContainsKey(irn) OrElse Str(Irns(irn), "Gstin") <> gstin Then Return ErrorJson("2270", "IRN " & irn & " is not found for " & gstin)
        Dim rec = Irns(irn)
        If Str(rec, "Status") = "CNL" Then Return ErrorJson("9999", "Invoice is cancelled already")
        Dim reason = Str(req, "CnlRsn")
        If Not {"1", "2", "3", "4"}.Contains(reason) Then Return ErrorJson("2268", "Cancel reason must be 1 to 4")
        Dim ack = DateTime.ParseExact(Str(rec, "AckDt"), "yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
        If DateTime.Now - ack > TimeSpan.FromHours(24) Then Return ErrorJson("2265", "IRN can be cancelled only within 24 hours")
        If Str(rec, "EwbNo") <> "" AndAlso Str(rec, "EwbNo") <> "null" Then Return ErrorJson("2271", "E-way bill " & Str(rec, "EwbNo") & " is active for this IRN")
        Dim cancelDate = DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss")
        rec("Status") = "CNL"
        rec("CancelDate") = cancelDate
        rec("CnlRsn") = reason
        rec("CnlRem") = Str(req, "CnlRem")
        SaveStore()
        Dim o As New JsonObject From {{"Irn", irn}, {"CancelDate", cancelDate}}
        Return o.ToJsonString()
    End Function

    Private Function GenerateEway(gstin As String, req As JsonObject) As String
        Dim irn = Str(req, "Irn").Trim()
        If Not Irns.ContainsKey(irn) OrElse Str(Irns(irn), "Gstin") <> gstin Then Return ErrorJson("4002", "IRN " & irn & " is not found for " & gstin)
        Dim rec = Irns(irn)
        If Str(rec, "Status") = "CNL" Then Return ErrorJson("4003", "IRN is cancelled")
        If Str(rec, "EwbNo") <> "" AndAlso Str(rec, "EwbNo") <> "null" Then Return ErrorJson("4004", "E-way bill is already generated for this IRN")
        Dim distance = CInt(Num(req, "Distance"))
        If distance <= 0 OrElse distance > 4000 Then Return ErrorJson("4005", "Distance must be between 1 and 4000 km")
        Dim mode = Str(req, "TransMode")
        If mode <> "" AndAlso mode <> "null" AndAlso Not {"1", "2", "3", "4"}.Contains(mode) Then Return ErrorJson("4006", "TransMode must be 1 (road), 2 (rail), 3 (air) or 4 (ship)")
        If (mode = "1" OrElse mode = "") AndAlso Str(req, "VehNo").Trim() = "" AndAlso (Str(req, "TransId") = "" OrElse Str(req, "TransId") = "null") Then Return ErrorJson("4007", "Vehicle number or transporter id is required for road transport")
        ' The e-way bill number: 12 digits taken from the hash of IRN and vehicle.
        Dim h = SHA256.HashData(Encoding.UTF8.GetBytes(irn & "|" & Str(req, "VehNo")))
        Dim ewb = (BitConverter.ToUInt64(h, 0) Mod 900000000000UL) + 100000000000UL
        Dim now = DateTime.Now
        ' Valid one day for every 200 km begun, to the end of that day.
        Dim days = CInt(Math.Ceiling(distance / 200.0))
        Dim validTill = now.Date.AddDays(days).AddSeconds(-1).AddDays(1)
        rec("EwbNo") = ewb
        rec("EwbDt") = now.ToString("yyyy-MM-dd HH:mm:ss")
        rec("EwbValidTill") = validTill.ToString("yyyy-MM-dd HH:mm:ss")
        SaveStore()
        Dim o As New JsonObject From {{"EwbNo", ewb}, {"EwbDt", Str(rec, "EwbDt")}, {"EwbValidTill", Str(rec, "EwbValidTill")}, {"Alert", Nothing}}
        Return o.ToJsonString()
    End Function

    Private Function GetIrnByDoc(gstin As String, req As JsonObject) As String
        Dim typ = Str(req, "docType"), no = Str(req, "docNum")
        Dim docDate As DateTime
        Try
            docDate = ParseDocDate(Str(req, "docDate"))
        Catch ex As FormatException
            Return ErrorJson("2102", ex.Message)
        End Try
        Dim irn = Sha256Hex(DocKey(gstin, typ, no, FinancialYear(docDate)))
        If Not Irns.ContainsKey(irn) Then Return ErrorJson("2283", "IRN details are not found for document " & typ & " " & no)
        Return Answer(Irns(irn))
    End Function
End Module
