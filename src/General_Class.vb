Imports IWshRuntimeLibrary
Imports System.Data.SqlClient
Imports System.Text
Imports System.Net
Imports System.Net.Mail
Imports DevExpress.Spreadsheet
Partial Module General_Class

    ''' <summary>
    ''' Shared connection for the module: ConOpen creates it lazily and ConClosed disposes it and
    ''' sets it back to Nothing, so each open after a close builds a fresh object.
    ''' </summary>
    Dim Con As SqlClient.SqlConnection
    Dim Cmd As SqlCommand
    Dim Dr As SqlDataReader
    Dim Da As SqlDataAdapter
    Dim Dt As DataTable
    ''' <summary>
    ''' Returns True once the shared connection is open. On any failure it tears the connection
    ''' down, logs the message through Error_Update and returns False instead of throwing, so
    ''' callers must check the result.
    ''' </summary>
    Function ConOpen() As Boolean
        Try

            If Con Is Nothing Then Con = New SqlClient.SqlConnection(My.Settings.ConnectionString)

            ' A Broken or Connecting connection is closed first so that the next line calls Open
            ' on a Closed connection, because Open throws unless the state is Closed.
            If Con.State = ConnectionState.Broken Or Con.State = ConnectionState.Connecting Then Con.Close()
            If Not Con.State = ConnectionState.Open Then Con.Open()
            Return True
        Catch ex As Exception
            Try
                ' Cleanup errors are swallowed here so that the original error is still logged and
                ' False is still returned.
                Call ConClosed()
            Catch : End Try
            Call Error_Update("Connection error: " + ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns at once when no connection exists, so it can be called any number of times. Any
    ''' error from Close or Dispose is ignored.
    ''' </summary>
    Sub ConClosed()
        Try
            If Con Is Nothing Then Exit Sub
            If Not Con.State = ConnectionState.Closed Then Con.Close()
            Con.Dispose()
            Con = Nothing
        Catch
        End Try
    End Sub

    Function Sys_IPAddress() As String
        Dim strHostName As String
        Dim strIPAddress As String
        strHostName = Dns.GetHostName
        ' Uses the first entry of the resolved address list, which may be IPv4 or IPv6 depending
        ' on resolution order. An empty list throws here because nothing catches it.
        strIPAddress = Dns.GetHostByName(strHostName).AddressList(0).ToString
        Return strIPAddress
    End Function

    Function Sys_HostName() As String
        Dim strHostName As String
        strHostName = Dns.GetHostName
        Return strHostName
    End Function

    ''' <summary>
    ''' Reads the volume serial of the drive that holds the application folder through the
    ''' late-bound FileSystemObject. The Long is returned as text, for example 12345 becomes
    ''' "12345". It is -1 when the drive is not ready and an empty string when any call throws.
    ''' </summary>
    Function Sys_HardDriveNo() As String
        Dim Serial As Long
        Dim wmi As Object
        Try
            wmi = CreateObject("Scripting.FileSystemObject")
            Dim i = wmi.GETdRIVE(wmi.GetDriveNAME(AppDomain.CurrentDomain.BaseDirectory))
            If i.isReady Then
                Serial = i.SerialNumber
            Else
                Serial = -1
            End If
            i = Nothing
            wmi = Nothing
            Return Serial
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' The first read only probes OSFullName. If that read throws, a fixed name is returned;
    ''' otherwise the property is read again and returned.
    ''' </summary>
    Function Sys_OSName() As String
        Try
            Dim Var = My.Computer.Info.OSFullName
        Catch ex As Exception
            Return "Microsoft Windows 7 Ultimate"
        End Try
        Return My.Computer.Info.OSFullName
    End Function

    Function Sys_ComputerName() As String
        Return My.Computer.Name
    End Function

    ''' <summary>
    ''' Builds a machine fingerprint by joining host name, drive serial, computer name and OS name,
    ''' then hashing the ASCII bytes with MD5 into 32 lowercase hex characters. ASCII encoding turns
    ''' non-ASCII characters into '?', so names that differ only in those characters give the same
    ''' hash.
    ''' </summary>
    Function Sys_Security() As String
        Dim objir As New System.Security.Cryptography.MD5CryptoServiceProvider
        Dim str As String = ""
        Dim hash() As Byte
        str = Sys_HostName().ToString + Sys_HardDriveNo().ToString + Sys_ComputerName().ToString + Sys_OSName().ToString
        hash = objir.ComputeHash(System.Text.Encoding.ASCII.GetBytes(str))
        Dim objSB As New System.Text.StringBuilder
        Dim b As Byte
        For Each b In hash
            objSB.Append(b.ToString("x2"))
        Next
        Return objSB.ToString
    End Function

    ''' <summary>
    ''' Uses the same MD5 and hex formatting as Sys_Security, so passing it that same concatenated
    ''' string reproduces Sys_Security's value. Each byte becomes two digits, for example 10 becomes
    ''' "0a".
    ''' </summary>
    Function Get_Security(ByVal str As String) As String
        Dim objir As New System.Security.Cryptography.MD5CryptoServiceProvider
        Dim hash() As Byte

        hash = objir.ComputeHash(System.Text.Encoding.ASCII.GetBytes(str))
        Dim objSB As New System.Text.StringBuilder
        Dim b As Byte
        For Each b In hash
            objSB.Append(b.ToString("x2"))
        Next
        Return objSB.ToString
    End Function

    ''' <summary>
    ''' Shows Message_Box modally, with DR stored in Tag. The dialog's result is returned only when
    ''' it equals the expected DialogResult argument; any other outcome gives Abort. For example, if
    ''' Yes is expected and the user picks No, the caller gets Abort.
    ''' </summary>
    Function MSG_BOX(ByVal DR As String, ByVal TITLE As String, ByVal MSG As String, ByVal DialogResult As DialogResult) As DialogResult
        Using FB As New Message_Box
            FB.Tag = DR
            FB.Text = TITLE
            FB.Label1.Text = MSG
            If FB.ShowDialog() = DialogResult Then Return FB.DialogResult
        End Using
        Return Windows.Forms.DialogResult.Abort
    End Function

    ''' <summary>
    ''' Module-level state. TokenID and TokenJSON are overwritten by every e-invoice call, and the
    ''' locals named jsonSring inside those functions shadow this field.
    ''' </summary>
    Dim jsonSring As String = ""
    Dim TokenID As String = ""
    Dim TokenJSON As String = ""
    Dim CompanyWise As Integer = 0
    Dim CompanyStr As String = ""
    Dim CompanyStr1 As String = ""

    ''' <summary>
    ''' Logs in with the seller registration found for the voucher, takes the token from the reply,
    ''' then posts the cancel request with CnlRsn "1" and a fixed remark. It returns the raw
    ''' response text, or "ErrorMessage" if any step throws.
    ''' </summary>
    Function EinvoiceIRNCancel(V_No As String, Irn As String) As String
        Try

            Dim result As String
            Dim Acc_Id As String = ""

            Dim SendData() As Byte
            Dim jsonSring As String
            ' Tildes stand in for double quotes and are swapped on the next line. A tilde inside
            ' Irn would therefore also become a quote.
            jsonSring = "{~Irn~: ~" & Irn & "~,  ~CnlRsn~: ~1~,  ~CnlRem~: ~Double Entry~}"
            jsonSring = jsonSring.Replace("~", Chr(34))
            TokenJSON = " {""userId"":""api_user"",    ""password"":""YOUR_PASSWORD"",""gst"":""SellerGST""}"
            Dim regGST As String
            ' The company is the highest Company value among the GSTR1B rows for this voucher.
            ' Single quotes are doubled to keep the SQL literal intact.
            regGST = SingleString("Select Register from Master_Company Where ID=(Select max(Company)  from GSTR1B where vno='" & Replace(V_No, "'", "''") & "')")
            TokenJSON = TokenJSON.Replace("SellerGST", regGST)
            SendData = Encoding.UTF8.GetBytes(TokenJSON)
            Dim uri As Uri = New Uri(My.Settings.EInvoiceApiBase & "/api/v1/auth/login")
            result = SendRequest(uri, SendData, "application/json", "POST", "")
            ''Tokens Code 
            Dim str As String = """"
            ' The token is the fourth piece after splitting on double quotes, so it must be the
            ' first string value in the reply. For example, {"token":"abc",...} gives "{",
            ' "token", ":", "abc", so index 3 is "abc". A shorter reply throws, and the catch
            ' turns that into "ErrorMessage".
            TokenID = result.Split(str)(3)

            ''Insert Code
            SendData = Encoding.UTF8.GetBytes(jsonSring)
            uri = New Uri(My.Settings.EInvoiceApiBase & "/api/v1/einvoice/irn/cancel")
            result = SendRequest(uri, SendData, "application/json", "POST", TokenID)
            result = result
            Return result

        Catch ex As Exception
            Return "ErrorMessage"
        End Try
    End Function

    ''' <summary>
    ''' Uses the same login and token steps, then posts e-way bill details. Distance and TransMode
    ''' are inserted unquoted, so they must already be valid JSON values.
    ''' </summary>
    Function EinvoiceGetEWay(V_No As String, Irn As String, Distance As String, TransMode As String, TransId As String, TransName As String, TransDocDt As String, TransDocNo As String, VehNo As String, VehType As String) As String
        Try

            Dim result As String
            Dim Acc_Id As String = ""

            Dim SendData() As Byte
            Dim jsonSring As String
            ' A TransId or TransName that is empty or only spaces is sent as JSON null; otherwise
            ' the value is quoted.
            If Not TransId.Replace(" ", "") = "" Then
                TransId = "~" & TransId & "~"
            Else
                TransId = "null"
            End If
            If Not TransName.Replace(" ", "") = "" Then
                TransName = "~" & TransName.Replace("\", "\\").Replace("""", "\""").Replace("~", "\u007e") & "~"
            Else
                TransName = "null"
            End If
            jsonSring = "{~Irn~: ~" & Irn & "~,  ~Distance~:" & Distance & ",  ~TransMode~: " & TransMode & ",  ~TransId~: " & TransId & ",  ~TransName~: " & TransName & ",  ~TransDocDt~: ~" & TransDocDt & "~,  ~TransDocNo~: ~" & TransDocNo & "~, ~VehNo~: ~" & VehNo & "~,  ~VehType~: ~" & VehType & "~}"
            jsonSring = jsonSring.Replace("~", Chr(34))
            TokenJSON = " {""userId"":""api_user"",    ""password"":""YOUR_PASSWORD"",""gst"":""SellerGST""}"
            Dim regGST As String
            regGST = SingleString("Select Register from Master_Company Where ID=(Select Max(Company)  from GSTR1B where vno='" & Replace(V_No, "'", "''") & "')")
            TokenJSON = TokenJSON.Replace("SellerGST", regGST)
            SendData = Encoding.UTF8.GetBytes(TokenJSON)
            Dim uri As Uri = New Uri(My.Settings.EInvoiceApiBase & "/api/v1/auth/login")
            result = SendRequest(uri, SendData, "application/json", "POST", "")
            ''Tokens Code 
            Dim str As String = """"
            TokenID = result.Split(str)(3)

            ''Insert Code
            SendData = Encoding.UTF8.GetBytes(jsonSring)
            uri = New Uri(My.Settings.EInvoiceApiBase & "/api/v1/einvoice/eway")
            result = SendRequest(uri, SendData, "application/json", "POST", TokenID)
            result = result
            Return result

        Catch ex As Exception
            Return "ErrorMessage"
        End Try
    End Function

    ''' <summary>
    ''' Looks up the IRN by document, with docType fixed to INV. V_No and V_Date are inserted
    ''' unchanged, so the date must already be in the form the reply needs.
    ''' </summary>
    Function EinvoiceIRNUpdate(V_No As String, V_Date As String) As String
        Try

            Dim result As String
            Dim Acc_Id As String = ""

            Dim SendData() As Byte
            Dim jsonSring As String
            jsonSring = " {    ~docType~: ~INV~,    ~docNum~: ~" & V_No & "~,    ~docDate~: ~" & V_Date & "~} "
            jsonSring = jsonSring.Replace("~", Chr(34))
            TokenJSON = " {""userId"":""api_user"",    ""password"":""YOUR_PASSWORD"",""gst"":""SellerGST""}"
            Dim regGST As String
            regGST = SingleString("Select Register from Master_Company Where ID=(Select Max(Company)  from GSTR1B where vno='" & Replace(V_No, "'", "''") & "')")
            TokenJSON = TokenJSON.Replace("SellerGST", regGST)
            SendData = Encoding.UTF8.GetBytes(TokenJSON)
            Dim uri As Uri = New Uri(My.Settings.EInvoiceApiBase & "/api/v1/auth/login")
            result = SendRequest(uri, SendData, "application/json", "POST", "")
            ''Tokens Code 
            Dim str As String = """"
            TokenID = result.Split(str)(3)

            ''Insert Code
            SendData = Encoding.UTF8.GetBytes(jsonSring)
            uri = New Uri(My.Settings.EInvoiceApiBase & "/api/v1/einvoice/get-irn/doc")
            result = SendRequest(uri, SendData, "application/json", "POST", TokenID)
            result = result
            Return result

        Catch ex As Exception
            Return "ErrorMessage"
        End Try
    End Function



End Module
