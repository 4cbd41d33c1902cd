Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports System.Data.SqlClient
Imports DevExpress.XtraReports.UI
Imports System.IO
Imports ADODB
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports System.Net
Imports Newtonsoft.Json
Imports System.Text
Imports System.Security.Cryptography
Imports DevExpress.LookAndFeel

Partial Module General_Class


#Region "Declartion"

#End Region

#Region "E Invoice"

    Function EInvoice(ByVal V_No As String) As String
        Try
            ' Reads every row of the E_Invoice view for one voucher, with its quotes doubled for
            ' the SQL literal. Rows with an empty buyer state code are left out. Rows are ordered
            ' by SLNo so items keep their line order. When no row comes back, the first Dt.Rows(I)
            ' below throws, and the Catch returns that message in place of a response.
            Dim Dt As DataTable = Get_Datatable(" SELECT  TaxSch,SupTyp,IgstOnIntra,RegRev,Typ,No,DT ,SGstin,SLglNm,SAddr1,SAddr2,SLoc,SPin,SStcd,SPh,SEm,BGstin,BLglNm,BAddr1,BAddr2,BLoc,BPin,BStcd,BPh,BEm,ShName,ShAddress1,ShAddress2 ,ShCity,ShStcd ,ShPhone, ShPin, AssVal,IgstVal,CgstVal,SgstVal,CesVal,StCesVal,Discount,OthChrg,RndOffAmt,TotInvVal,SlNo,PrdDesc,IsServc,HsnCd,PQty,PFreeQty,PUnit,PUnitPrice,Convert(decimal(15,4),PTotAmt) as PTotAmt,PDiscount,PPreTaxVal,PAssAmt,PGstRt,PIgstAmt,PCgstAmt,PSgstAmt,PCesRt,PCesAmt,PCesNonAdvlAmt,PStateCesRt,PStateCesAmt,PStateCesNonAdvlAmt,POthChrg,PTotItemVal,Distance,TransMode ,TransDocNo ,Transporter,VehNo,VehType,Shipping FROM E_Invoice Where  Vno='" & Replace(V_No, "'", "''") & "' And  BStcd<>'' Order By VNo,SLNo")
            For Each R As DataRow In Dt.Rows
                For Each C As DataColumn In Dt.Columns
                    If C.DataType Is GetType(String) AndAlso Not IsDBNull(R(C)) Then R(C) = CStr(R(C)).Replace("\", "\\").Replace("""", "\""").Replace("~", "\u007e")
                Next
            Next
            Dim EInvoice_Str As String = ""
            Dim Temp_JSON As String = " "
            Dim SLNo As Integer = 0
            Dim I As Integer = 0
            Temp_JSON = Temp_JSON & " {"
            Temp_JSON = Temp_JSON & "  ~Version~: ~1.1~,"
            Temp_JSON = Temp_JSON & " ~TranDtls~: {"
            Temp_JSON = Temp_JSON & "  ~TaxSch~: ~" & Dt.Rows(I)("TaxSch") & "~,"
            Temp_JSON = Temp_JSON & "   ~SupTyp~: ~" & Dt.Rows(I)("SupTyp") & "~,"
            Temp_JSON = Temp_JSON & " ~RegRev~: ~" & Dt.Rows(I)("RegRev") & "~,"
            Temp_JSON = Temp_JSON & "  ~EcmGstin~: null,"
            Temp_JSON = Temp_JSON & "  ~IgstOnIntra~: ~" & Dt.Rows(I)("IgstOnIntra") & "~"
            Temp_JSON = Temp_JSON & "  }," & vbCrLf
            Temp_JSON = Temp_JSON & "  ~DocDtls~: {"
            Temp_JSON = Temp_JSON & "  ~Typ~: ~" & Dt.Rows(I)("Typ") & "~,"
            Temp_JSON = Temp_JSON & " ~No~: ~" & Dt.Rows(I)("No") & "~,"
            Temp_JSON = Temp_JSON & "  ~Dt~: ~" & Dt.Rows(I)("Dt") & "~"
            Temp_JSON = Temp_JSON & "  }," & vbCrLf
            Temp_JSON = Temp_JSON & "  ~SellerDtls~: {"
            Temp_JSON = Temp_JSON & "  ~Gstin~: ~" & Dt.Rows(I)("SGstin") & "~,"
            Temp_JSON = Temp_JSON & "  ~LglNm~: ~" & Dt.Rows(I)("SLglNm") & "~,"
            Temp_JSON = Temp_JSON & "  ~Addr1~: ~" & Dt.Rows(I)("SAddr1") & "~,"
            Temp_JSON = Temp_JSON & "  ~Addr2~: ~" & Dt.Rows(I)("SAddr2") & "~,"
            Temp_JSON = Temp_JSON & "  ~Loc~: ~" & Dt.Rows(I)("SLoc") & "~,"
            ' Val turns the pin into a number, written without quotes. A blank or non-numeric pin
            ' becomes 0.
            Temp_JSON = Temp_JSON & "  ~Pin~: " & Val(Dt.Rows(I)("SPin")) & ","
            Temp_JSON = Temp_JSON & "  ~Stcd~: ~" & Dt.Rows(I)("SStcd") & "~,"
            Temp_JSON = Temp_JSON & "  ~Ph~: ~" & Dt.Rows(I)("SPh") & "~,"
            Temp_JSON = Temp_JSON & "  ~Em~: null"
            Temp_JSON = Temp_JSON & "  }," & vbCrLf
            ' The buyer phone is written quoted only when it has something besides spaces.
            ' Otherwise it is written as the JSON literal null.
            Dim Q4 As String = Dt.Rows(I)("BPh")
            If (Q4.Replace(" ", "")) <> "" Then Q4 = "~" & Q4 & "~" Else Q4 = "null"
            Temp_JSON = Temp_JSON & "  ~BuyerDtls~: {"
            Temp_JSON = Temp_JSON & "  ~Gstin~: ~" & Dt.Rows(I)("BGstin") & "~,"
            Temp_JSON = Temp_JSON & "  ~LglNm~: ~" & Dt.Rows(I)("BLglNm") & "~,"
            Temp_JSON = Temp_JSON & "  ~Pos~: ~" & Dt.Rows(I)("BStcd") & "~,"
            ' NChq yields null for an empty or DBNull address and a quoted string otherwise, so
            ' the ~ quoting is not added here.
            Temp_JSON = Temp_JSON & "  ~Addr1~: " & NChq(Dt.Rows(I)("BAddr1")) & ","
            Temp_JSON = Temp_JSON & "  ~Addr2~: " & NChq(Dt.Rows(I)("BAddr2")) & ","
            Temp_JSON = Temp_JSON & "  ~Loc~: ~" & Dt.Rows(I)("BLoc") & "~,"
            Temp_JSON = Temp_JSON & " ~Pin~:" & Val(Dt.Rows(I)("BPin")) & ","
            Temp_JSON = Temp_JSON & "  ~Stcd~: ~" & Dt.Rows(I)("BStcd") & "~,"
            Temp_JSON = Temp_JSON & "  ~Ph~:" & Q4 & ","
            Temp_JSON = Temp_JSON & "  ~Em~: null"
            Temp_JSON = Temp_JSON & "  }," & vbCrLf
            ' Shipping details are written only for document type INV that has a ship-to name.
            ' Line breaks are stripped from the ship-to fields, because a raw CR/LF cannot stand
            ' inside a JSON string.
            If Dt.Rows(I)("ShName") <> "" And Dt.Rows(I)("Typ") = "INV" Then
                Temp_JSON = Temp_JSON & "  ~ShipDtls~: {"
                Temp_JSON = Temp_JSON & "  ~LglNm~: ~" & Dt.Rows(I)("ShName").Replace(vbCrLf, "") & "~,"
                Temp_JSON = Temp_JSON & "  ~Nm~: ~" & Dt.Rows(I)("ShName").Replace(vbCrLf, "") & "~,"
                Temp_JSON = Temp_JSON & "  ~Addr1~: " & NChq(Dt.Rows(I)("ShAddress1")).Replace(vbCrLf, "") & ","
                Temp_JSON = Temp_JSON & "  ~Addr2~: " & NChq(Dt.Rows(I)("ShAddress2")).Replace(vbCrLf, "") & ","
                Temp_JSON = Temp_JSON & "  ~Loc~: " & NChq(Dt.Rows(I)("ShCity")).Replace(vbCrLf, "") & ","
                Temp_JSON = Temp_JSON & "  ~Pin~: " & Val(Dt.Rows(I)("ShPin")) & ","
                Temp_JSON = Temp_JSON & "  ~Stcd~: ~" & Dt.Rows(I)("ShStcd") & "~"
                Temp_JSON = Temp_JSON & " }," & vbCrLf
            End If
            ' Item serial numbers are renumbered 1, 2, 3… in row order and written as strings,
            ' rather than taken from the SlNo column.
            SLNo = 0
            Temp_JSON = Temp_JSON & "   ~ItemList~: ["
            For J As Integer = 0 To Dt.Rows.Count - 1
                SLNo = SLNo + 1
                Temp_JSON = Temp_JSON & "  {"
                Temp_JSON = Temp_JSON & "    ~SlNo~: ~" & SLNo & "~,"
                Temp_JSON = Temp_JSON & "   ~IsServc~: ~" & Dt.Rows(J)("IsServc") & "~,"
                Temp_JSON = Temp_JSON & "  ~PrdDesc~: ~" & Dt.Rows(J)("PrdDesc") & "~,"
                Temp_JSON = Temp_JSON & "   ~HsnCd~: ~" & Dt.Rows(J)("HsnCd") & "~,"
                Temp_JSON = Temp_JSON & "  ~Qty~: " & Val(Dt.Rows(J)("PQty")) & ","
                Temp_JSON = Temp_JSON & "  ~FreeQty~: " & Val(Dt.Rows(J)("PFreeQty")) & ","
                Temp_JSON = Temp_JSON & "   ~Unit~: ~" & Dt.Rows(J)("PUnit") & "~,"
                Temp_JSON = Temp_JSON & "  ~UnitPrice~: " & Val(Dt.Rows(J)("PUnitPrice")) & ","
                Temp_JSON = Temp_JSON & "  ~TotAmt~: " & Val(Dt.Rows(J)("PTotAmt")) & ","
                Temp_JSON = Temp_JSON & "  ~Discount~: " & Val(Dt.Rows(J)("PDiscount")) & ","
                Temp_JSON = Temp_JSON & "  ~PreTaxVal~: " & Val(Dt.Rows(J)("PPreTaxVal")) & ","
                Temp_JSON = Temp_JSON & "  ~AssAmt~: " & Val(Dt.Rows(J)("PAssAmt")) & ","
                Temp_JSON = Temp_JSON & "  ~GstRt~: " & Val(Dt.Rows(J)("PGstRt")) & ","
                Temp_JSON = Temp_JSON & "  ~SgstAmt~: " & Val(Dt.Rows(J)("PSgstAmt")) & ","
                Temp_JSON = Temp_JSON & "   ~IgstAmt~:  " & Val(Dt.Rows(J)("PIgstAmt")) & ","
                Temp_JSON = Temp_JSON & "  ~CgstAmt~: " & Val(Dt.Rows(J)("PCgstAmt")) & ","
                Temp_JSON = Temp_JSON & "   ~CesRt~:  " & Val(Dt.Rows(J)("PCesRt")) & ","
                Temp_JSON = Temp_JSON & "   ~CesAmt~:  " & Val(Dt.Rows(J)("PCesAmt")) & ","
                Temp_JSON = Temp_JSON & "   ~CesNonAdvlAmt~: " & Val(Dt.Rows(J)("PCesNonAdvlAmt")) & ","
                Temp_JSON = Temp_JSON & "   ~StateCesRt~: " & Val(Dt.Rows(J)("PStateCesRt")) & ","
                Temp_JSON = Temp_JSON & "    ~StateCesAmt~: " & Val(Dt.Rows(J)("PStateCesAmt")) & ","
                Temp_JSON = Temp_JSON & "   ~StateCesNonAdvlAmt~: " & Val(Dt.Rows(J)("PStateCesNonAdvlAmt")) & ","
                Temp_JSON = Temp_JSON & "   ~OthChrg~:  " & Val(Dt.Rows(J)("POthChrg")) & ","
                Temp_JSON = Temp_JSON & "   ~TotItemVal~: " & Val(Dt.Rows(J)("PTotItemVal")) & " "
                Temp_JSON = Temp_JSON & "  }" & vbCrLf
                ' A comma goes between items and the closing bracket only after the last one. With
                ' three rows, the output is {…} ,{…} ,{…} ].
                If J = Dt.Rows.Count - 1 Then Temp_JSON = Temp_JSON & "  ]" Else Temp_JSON = Temp_JSON & " ,"
            Next
            ' The leading comma separates ValDtls from the ItemList array closed just above. The
            ' invoice totals again come from row 0.
            Temp_JSON = Temp_JSON & "  , ~ValDtls~: {"
            Temp_JSON = Temp_JSON & "  ~AssVal~: " & Val(Dt.Rows(I)("AssVal")) & ","
            Temp_JSON = Temp_JSON & "  ~CgstVal~:  " & Val(Dt.Rows(I)("CgstVal")) & ","
            Temp_JSON = Temp_JSON & "   ~SgstVal~: " & Val(Dt.Rows(I)("SgstVal")) & ","
            Temp_JSON = Temp_JSON & "   ~IgstVal~: " & Val(Dt.Rows(I)("IgstVal")) & ","
            Temp_JSON = Temp_JSON & "  ~CesVal~: " & Val(Dt.Rows(I)("CesVal")) & ","
            Temp_JSON = Temp_JSON & "  ~StCesVal~: " & Val(Dt.Rows(I)("StCesVal")) & ","
            Temp_JSON = Temp_JSON & "  ~Discount~: " & Val(Dt.Rows(I)("Discount")) & ","
            Temp_JSON = Temp_JSON & "  ~OthChrg~: " & Val(Dt.Rows(I)("OthChrg")) & ","
            Temp_JSON = Temp_JSON & "  ~RndOffAmt~: " & Val(Dt.Rows(I)("RndOffAmt")) & ","
            Temp_JSON = Temp_JSON & "  ~TotInvVal~:  " & Val(Dt.Rows(I)("TotInvVal"))
            Temp_JSON = Temp_JSON & " }" & vbCrLf
            Temp_JSON = Temp_JSON & " }"
            Temp_JSON = Temp_JSON.Replace("~", """")

            '///////(Authentication)//////////////////////////////////////////////////////////////////////////////////

            TokenJSON = " {""userId"":""YOUR_USER_ID"",    ""password"":""YOUR_PASSWORD"",""gst"":""SellerGST""}"
            ' The login body carries the seller GSTIN of the first row in its gst field.
            TokenJSON = TokenJSON.Replace("SellerGST", Dt.Rows(I)("SGstin"))
            'Converting json string to bytes
            Dim data As Byte() = Encoding.UTF8.GetBytes(TokenJSON)
            'Creating URI object and passing web path.
            Dim url As New Uri(My.Settings.EInvoiceApiBase & "/api/v1/auth/login")
            ' Logs in without a token. The response is taken as plain text.
            Dim Response As String = SendRequest(url, data, "application/json", "POST")


            Dim ss = """"
            ' The token is the fourth piece when the response is split on double quotes, which is
            ' the value of its first property. For example, {"token":"abc",…} splits into {,
            ' token, :, abc, … and index 3 is abc.
            TokenID = Response.Split(ss)(3)

            '//////////(Generate Einvoice)//////////////////////////////////////////////////////////////////

            'Converting json string to bytes
            data = Encoding.UTF8.GetBytes(Temp_JSON)
            'Creating URI object and passing web path.
            url = New Uri(My.Settings.EInvoiceApiBase & "/api/v1/einvoice/irn")
            ' Posts the invoice JSON with the token sent as a Bearer header by SendRequest.
            Response = SendRequest(url, data, "application/json", "POST", TokenID)


            Response = Response
            ' The raw API response is returned unparsed. The caller has to read the IRN or the
            ' error out of it.
            EInvoice = Response

        Catch ex As Exception
            Error_Update(ex.Message)
            ' On any failure the error is logged, and its message text is returned through the
            ' same String result.
            EInvoice = ex.Message
        End Try
    End Function

    ''' <summary>
    ''' Formats a value for the hand-built JSON. DBNull or an empty string gives the unquoted
    ''' literal null. Anything else is wrapped in double quotes as it is, so any escaping must
    ''' already be done by the caller.
    ''' </summary>
    Public Function NChq(ByVal Obj As Object) As String
        Dim V As String = ""
        If IsDBNull(Obj) = True Then
            V = "null"
        Else
            ' Obj is compared as Object, so this relies on Visual Basic late-bound comparison with
            ' a string.
            If Obj = "" Then V = "null" Else Return """" & Obj & """"
        End If
        Return V
    End Function

    ''' <summary>
    ''' Sends the bytes as the request body and returns the whole response body as a string. The
    ''' Authorization header is added only when Token is non-empty. A non-success HTTP status makes
    ''' GetResponse throw a WebException, which reaches the caller.
    ''' </summary>
    Public Function SendRequest(ByVal uri As Uri, ByVal jsonDataBytes As Byte(), ByVal contentType As String, ByVal method As String, Optional ByVal Token As String = "") As String

        Dim responseJson As String

        Dim request As WebRequest = WebRequest.Create(uri)

        ' The content length is set before the request stream is opened, and it matches the bytes
        ' written below.
        request.ContentLength = jsonDataBytes.Length

        If Token <> "" Then request.Headers("Authorization") = "Bearer " & Token

        request.ContentType = contentType
        request.Method = method


        Using requestStream = request.GetRequestStream()
            requestStream.Write(jsonDataBytes, 0, jsonDataBytes.Length)
            ' The request stream is closed before GetResponse, so the body is complete when the
            ' response is requested.
            requestStream.Close()

            Using responseStream = request.GetResponse().GetResponseStream()


                Using reader = New StreamReader(responseStream)
                    responseJson = reader.ReadToEnd()
                End Using
            End Using
        End Using

        Return responseJson

    End Function


#End Region


End Module
