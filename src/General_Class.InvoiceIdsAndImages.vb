Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports System.Data.OleDb
Imports DevExpress.XtraBars
Imports DevExpress.Utils.Design
Imports System.IO
Imports DevExpress.Utils
Imports DevExpress.XtraSpreadsheet.Commands

Imports System.Text

Partial Module General_Class

    'Company Wise Set Up


    Public Function InvoiceID(ByVal Type As String, ByVal TableName As String, Optional ByVal UserID As String = "", Optional ByVal Text As String = "", Optional ByVal Account As Integer = 0, Optional ByVal DateV As String = "", Optional ByVal CustomPrefix As String = "") As String
        ' Builds the next voucher number for a form type and table. First a prefix is chosen from
        ' the options below. Then the highest number already stored after that prefix is found and
        ' 1 is added. For example, with prefix AB- and existing AB-7 and AB-12, the query returns
        ' 12, so AB-13 is returned.
        Dim Bal As Double = 0
        Dim ID As String = ""
        Dim IDPrefix As String = ""
        Dim IDPrefix1 As String = ""
        Dim ID1 As Integer

        Dim SUFFIX As String = ""
        Dim USERPREFIX As String = ""
        Dim COMPANYPREFIX As String = ""


        'String For Multi Company
        CompanyWise = Val(MAINFORM.GENERAL_OPTIONS_1("Companywise"))
        ' The company filters are set here only when company-wise numbering is on. CompanyStr1
        ' goes before the VNo condition, so it ends with And.
        If CompanyWise = 1 Then
            CompanyStr = "  And Company='" & Val(MAINFORM.CompanyName.Tag) & "' "
            CompanyStr1 = "  Company='" & Val(MAINFORM.CompanyName.Tag) & "' And  "
        End If
        ' Group-wise numbering takes the default prefix of the account's parent group. When that
        ' prefix is empty it falls through to the normal path at JUMP. Otherwise it counts on
        ' after that prefix and jumps to JUMP1, so it gets no zero padding.
        If MAINFORM.GENERAL_OPTIONS_1("Groupvisevno") = 1 And Account <> 0 Then
            IDPrefix = SingleString("Select DEFAULTPREFIX FROM MASTER_ACCOUNT WHERE NAME=(SELECT PARENT FROM MASTER_ACCOUNT WHERE ID='" & Account & "')")
            If IDPrefix = "" Then GoTo JUMP
            IDPrefix += "-"
            ID1 = SingleInteger("Select Convert(Integer,Replace(VNo,'" & IDPrefix & "','')) as ID From " & TableName & "  WHERE " & CompanyStr1 & " VNo Like '" & IDPrefix & "%' Order By ID Desc", False)
            ID1 += 1
            ID = ID1
            GoTo JUMP1
        End If
JUMP:
        ' The normal prefix is the company prefix, then the current user's prefix, then the form's
        ' default prefix, then its suffix, then a dash. For example, K + U1 + SI + nothing gives
        ' KU1SI-.
        IDPrefix = SingleString("SELECT DEFAULTPREFIX FROM SETTINGS_VOUCHERPREFIX WHERE SUBFORM=N'" + Type + "'")
        IDPrefix1 = IDPrefix
        COMPANYPREFIX = SingleString("SELECT PREFIX FROM MASTER_COMPANY WHERE ID=N'" & MAINFORM.CompanyName.Tag & "'")
        USERPREFIX = SingleString("SELECT Userprefix FROM MASTER_USER WHERE ID=N'" & MAINFORM.Username.Tag & "'")
        SUFFIX = SingleString("SELECT Suffix FROM SETTINGS_VOUCHERPREFIX WHERE SUBFORM=N'" + Type + "'")
        IDPrefix = COMPANYPREFIX + USERPREFIX + IDPrefix + SUFFIX + "-"
        ' With no user given, the logged-in user is used for the user-wise prefixes below.
        If UserID = "" Then UserID = Val(MAINFORM.Username.Tag)
        ' User-wise sales numbering replaces the whole prefix, switching on the part of Type
        ' before the first underscore. SALES uses only the user prefix. OPENINGSTOCK uses the form
        ' prefix followed by the user prefix. Every other type uses only the form's default
        ' prefix. If a lookup throws, the exception is swallowed and the prefix set so far is
        ' kept.
        If MAINFORM.GENERAL_OPTIONS_1("Uservisevno_sales") = 1 Then
            Try
                If Type.Split("_")(0) = "SALES" Then
                    USERPREFIX = SingleString("SELECT Userprefix FROM MASTER_USER WHERE ID=N'" + UserID + "'")
                    IDPrefix = USERPREFIX + "-"
                ElseIf Type.Split("_")(0) = "OPENINGSTOCK" Then
                    USERPREFIX = SingleString("SELECT Userprefix FROM MASTER_USER WHERE ID=N'" + UserID + "'")
                    SUFFIX = SingleString("SELECT DEFAULTPREFIX FROM SETTINGS_VOUCHERPREFIX WHERE SUBFORM=N'" + Type + "'")
                    IDPrefix = SUFFIX + USERPREFIX + "-"
                Else
                    IDPrefix = SingleString("SELECT DEFAULTPREFIX FROM SETTINGS_VOUCHERPREFIX WHERE SUBFORM=N'" + Type + "'") + "-"
                End If
            Catch ex As Exception

            End Try

        End If
        ' For sales_header under the textile or day-user option, the prefix is DateV, a dash, then
        ' the user prefix, with no trailing dash. So DateV D and user U1 give D-U1 followed
        ' straight by the number.
        If (MAINFORM.GENERAL_OPTIONS_1("TEXTILES") = 1 And TableName.ToLower = "sales_header") Or (MAINFORM.GENERAL_OPTIONS_1("DAY_USER_BILL_VNO") And TableName.ToLower = "sales_header") Then
            USERPREFIX = SingleString("SELECT Userprefix FROM MASTER_USER WHERE ID=N'" + UserID + "'")
            IDPrefix = DateV + "-" + USERPREFIX
        End If
        ' Labproduct_Header always uses the plain form prefix with a dash. A CustomPrefix, when
        ' given, overrides every rule above.
        If TableName = "Labproduct_Header" Then IDPrefix = IDPrefix1 + "-"
        If CustomPrefix <> "" Then IDPrefix = CustomPrefix + "-"
        ' Stripping the prefix and converting the rest to an integer lets the descending order
        ' pick the numeric maximum, not the text maximum. Because of this, AB-12 ranks above AB-9.
        ID1 = SingleInteger("Select Convert(Integer,Replace(VNo,'" & IDPrefix & "','')) as ID From " & TableName & "  WHERE  " & CompanyStr1 & "  VNo Like '" & IDPrefix & "%' Order By ID Desc", False)

        'AutoFillZero
        ID1 += 1
        ID = ID1
        ' In the textile or day-user case the number is padded to four digits, so 7 becomes 0007
        ' and 42 becomes 0042. Numbers of four or more digits are left as they are. The padding
        ' does not disturb the next count, because converting 0007 to an integer gives 7.
        If (MAINFORM.GENERAL_OPTIONS_1("TEXTILES") = 1 And TableName.ToLower = "sales_header") Or (MAINFORM.GENERAL_OPTIONS_1("DAY_USER_BILL_VNO") And TableName.ToLower = "sales_header") Then
            If ID.Length = 1 Then
                ID = "000" + ID
            ElseIf ID.Length = 2 Then
                ID = "00" + ID
            ElseIf ID.Length = 3 Then
                ID = "0" + ID
            End If
        End If

' The group-wise path lands here with its unpadded number.
JUMP1:
        Return IDPrefix + ID
    End Function
    ''' <summary>
    ''' Same max-plus-one numbering with a fixed prefix and a dash, over the whole table and with no
    ''' company filter. For example, PO with highest PO-9 gives PO-10.
    ''' </summary>
    Public Function Invoice_Fixed_ID(ByVal IDPrefix As String, ByVal TableName As String) As String
        Dim Bal As Double = 0
        Dim ID1 As Integer

        IDPrefix += "-"
        ID1 = SingleInteger("Select Convert(Integer,Replace(VNo,'" & IDPrefix & "','')) as ID From " & TableName & "  WHERE VNo Like '" & IDPrefix & "%' Order By ID Desc", False)
        ID1 += 1
        Return IDPrefix & ID1
    End Function
    Public Function Balance(ByVal Type As String, ByVal Person As String) As Double
        Dim Bal As Double = 0
        If Type = "PURCHASE" Then

        End If
        If Type = "SALES" Then
            ' The balance is the customer's total net amount minus total paid over all sales
            ' headers, with the customer passed as a parameter. When nothing matches, or the query
            ' fails, the result stays 0.
            Dim R As Object = ParamScalar("Select Sum(NetAmount)-Sum(PaidAmount) From Sales_Header  Where Customer=@Value", Person)
            If R IsNot Nothing AndAlso Not IsDBNull(R) Then Bal = Convert.ToDouble(R)
        End If
        Return Bal
    End Function
    Public Function GetDate(ByVal GDate As Date) As String
        GetDate = Format(GDate, "yyyy-MM-dd")
    End Function
    ''' <summary>
    ''' Starts from Now, so the time of day is kept, and shifts year, then month, then day by
    ''' differences. If AddMonths clamps a day 31 down to 28, AddDays(Day - 28) still lands on the
    ''' requested day, as long as that day exists in the month.
    ''' </summary>
    Public Function Set_Date(ByVal Day As Integer, ByVal Month As Integer, ByVal Year As Integer) As Date
        Dim d As Date = Now
        d = d.AddYears(Year - d.Year)
        d = d.AddMonths(Month - d.Month)
        d = d.AddDays(Day - d.Day)
        Return d
    End Function
    ''' <summary>
    ''' Reads the table's column names from the SQL Server catalog. It builds a text template with
    ''' the insert column list, a values list and a set list that hold Visual Basic concatenation
    ''' text (T&lt;column&gt;.Text). It also builds lines that bind row values and lines that enable
    ''' or disable controls. The result is generated text, not a runnable statement.
    ''' </summary>
    Public Function Get_InsertUpdateQuery(ByVal TableName As String) As String
        Dim Dr As SqlDataReader
        Dim InsertQuery As String = "Insert Into " + TableName + " ("
        Dim ValuesQuery As String = " Values("
        Dim UpdateQuery As String = "Update  " + TableName + " Set "
        Dim BindMemory = ""
        Dim BindText = ""
        Dim BindDisable = ""
        Dim Final As String
        Try
            ConOpen()
            Cmd = New SqlCommand("Select SC.name  From Sys.all_columns SC  Left Join sys.tables ST on SC.object_id=ST.object_id where st.name =@TableName", Con)
            Cmd.Parameters.AddWithValue("@TableName", TableName)
            Dr = Cmd.ExecuteReader
            Do While Dr.Read
                InsertQuery += Dr.GetString(0) + ","
                ValuesQuery += "'"" & T" + Dr.GetString(0) + ".Text & """ + "',"
                UpdateQuery += Dr.GetString(0) + "='""& T" + Dr.GetString(0) + ".Text & """ + "',"
                BindMemory += Dr.GetString(0) + " = DT.ROWS(I).ITEM(""" + Dr.GetString(0) + """)" + vbNewLine
                BindText += Dr.GetString(0) + ".Enabled = True" + vbNewLine
                BindDisable += Dr.GetString(0) + ".Enabled = False" + vbNewLine
            Loop
            Dr.Close()
            ' The segments are joined with # so a reader can split them apart. Any exception makes
            ' the result Nothing.
            Final = InsertQuery.Substring(0, InsertQuery.Length - 1) + ") #" + ValuesQuery.Substring(0, ValuesQuery.Length - 2) + ")" + vbNewLine + " #" + UpdateQuery + " Where #" & vbNewLine & BindMemory & "#" + vbNewLine + BindText & "#" & vbNewLine & BindDisable & "#" & vbNewLine
        Catch ex As Exception
            ConClosed()
            Final = Nothing
        End Try
        Return Final

    End Function
    Public Sub WriteImage(ByVal ImgLocation As String, ByVal FieldName As String, ByVal Condition As String, ByVal TableName As String, Optional ByVal NoExt As Boolean = False, Optional ByVal ImageBytes As Long = 512000)
        If ImgLocation = "" Then

        Else
            Dim fi As New FileInfo(ImgLocation)
            Dim B_Image As Byte() = Nothing
            Dim B_Ext As String = System.IO.Path.GetExtension(ImgLocation).ToLower
            Dim Qry As String = ""
            Dim FileSize As Long = fi.Length
            If FileSize > ImageBytes Then
                ' With the default limit, 512000 / 1024 shows 500KB.
                MsgBox("File Size Should Be Less Than " & ImageBytes / 1024 & "KB")
            Else
                If NoExt = True Then

                ElseIf B_Ext = ".jpg" Or B_Ext = ".png" Or B_Ext = ".bmp" Or B_Ext = ".gif" Or B_Ext = ".emf" Or B_Ext = ".exif" Or B_Ext = ".icon" Or B_Ext = ".jpeg" Or B_Ext = ".memorybmp" Or B_Ext = ".tiff" Or B_Ext = ".guid" Or B_Ext = ".wmf" Then

                Else
                    ' Unknown extensions jump to the message at JUMP1. The normal path leaves at
                    ' Exit Sub before reaching that label.
                    GoTo JUMP1
                End If
                Dim FileName As String = System.IO.Path.GetFileNameWithoutExtension(ImgLocation)
                B_Image = Get_ImageByte(ImgLocation)
                Qry = "Update " & TableName & " Set " + FieldName + "=@BIMAGE WHERE " & Condition
                Dim HT As New Hashtable
                HT.Add("@BIMAGE", B_Image)
                Cmd_ExecuteParameter(Qry, HT)
                ' Master_Product and Master_Account also keep a Base64 copy of the same bytes in
                ' ImageValues. This is done only when the file was read.
                If B_Image IsNot Nothing AndAlso TableName = "Master_Product" Then Cmd_Execute("Update Master_Product Set ImageValues='" + System.Convert.ToBase64String(B_Image) + "'  WHERE " & Condition)
                If B_Image IsNot Nothing AndAlso TableName = "Master_Account" Then Cmd_Execute("Update Master_Account Set ImageValues='" + System.Convert.ToBase64String(B_Image) + "'  WHERE " & Condition)
            End If
            Exit Sub
JUMP1:      MsgBox("File Format Is Not Supported", MsgBoxStyle.Critical)
        End If
    End Sub
    ''' <summary>
    ''' Maps the image's RawFormat to a lowercase name. A format not in the list gives an empty
    ''' string. An exception, such as a Nothing image, gives jpg.
    ''' </summary>
    Public Function Get_ImgExtension(ByVal Image As Image) As String
        Dim Ext As String = ""
        Try
            If Image.RawFormat.Equals(Imaging.ImageFormat.Bmp) Then
                Ext = "bmp"
            ElseIf Image.RawFormat.Equals(Imaging.ImageFormat.Emf) Then
                Ext = "emf"
            ElseIf Image.RawFormat.Equals(Imaging.ImageFormat.Exif) Then
                Ext = "exif"
            ElseIf Image.RawFormat.Equals(Imaging.ImageFormat.Gif) Then
                Ext = "gif"
            ElseIf Image.RawFormat.Equals(Imaging.ImageFormat.Icon) Then
                Ext = "icon"
            ElseIf Image.RawFormat.Equals(Imaging.ImageFormat.Jpeg) Then
                Ext = "jpeg"
            ElseIf Image.RawFormat.Equals(Imaging.ImageFormat.MemoryBmp) Then
                Ext = "memorybmp"
            ElseIf Image.RawFormat.Equals(Imaging.ImageFormat.Png) Then
                Ext = "png"
            ElseIf Image.RawFormat.Equals(Imaging.ImageFormat.Tiff) Then
                Ext = "tiff"
            ElseIf Image.RawFormat.Equals(Imaging.ImageFormat.Wmf) Then
                Ext = "wmf"
            End If
            Return Ext
        Catch ex As Exception
            Return "jpg"
        End Try
    End Function
    Public Function IsImage(ByVal ImgByte As Object) As Boolean
        Try
            ' The result is True for any byte array that is not Nothing, even an empty one. DBNull
            ' or any value that cannot be cast to Byte() throws inside the Try and gives False.
            Dim B_Image As Byte() = CType(ImgByte, Byte())
            If B_Image Is Nothing Then
                IsImage = False
            Else
                IsImage = True
            End If
        Catch ex As Exception
            IsImage = False
        End Try
    End Function
    Public Function Get_Image(ByVal ImgByte As Object) As Image
        Try
            Dim B_Image As Byte() = CType(ImgByte, Byte())
            ' The stream is not disposed, because GDI+ needs the source stream open for the life
            ' of an Image built from it. Any failure, including a Nothing or invalid byte array,
            ' returns Nothing.
            Dim MS As New MemoryStream(B_Image, 0, B_Image.Length)
            MS.Write(B_Image, 0, B_Image.Length)
            Dim G_Image As Image = Image.FromStream(MS, True, True)
            Return G_Image
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    Public Function Get_ImageByte(ByVal ImgPath As String) As Byte()
        Try
            Dim fi As New FileInfo(ImgPath)
            Dim numBytes As Long = fi.Length
            Using fStream As New FileStream(fi.FullName, FileMode.Open, FileAccess.Read)
                Using br As New BinaryReader(fStream)
                    ' Reads the whole file in one call, using its length cast to Integer. Any I/O
                    ' failure returns Nothing, and WriteImage then stores Nothing.
                    Dim imgdata As Byte() = br.ReadBytes(CType(numBytes, Integer))
                    Return imgdata
                End Using
            End Using
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Opens the editor for a voucher or master record named by Value. Cashier users are stopped
    ''' here unless the allow-all option is set. Each voucher branch opens its form only when a
    ''' parameterised lookup finds the number.
    ''' </summary>
    Public Sub Goto_Info(ByVal Goto_Type As String, ByVal Value As String, Optional ByVal UserId As Integer = 0, Optional ByVal Batchno As Integer = 0)
        Dim VNo, PIN, SIN, PRIN, SRIN, CIN As String
        If UserId = 0 Then UserId = Val(MAINFORM.Username.Tag)
        If MAINFORM.GENERAL_OPTIONS_1("ALLOW_ALL_GO_TO_OPTION") = 0 Then
            If SingleString("select UserType from Master_User Where ID='" & Val(UserId) & "'") = "CASHIER" Then Exit Sub
        End If
        If Goto_Type = "Edit_Sales" Then
            SIN = ParamString("Select VNo from Sales_Header Where VNo=@Value", Value)
            VNo = ""
            If SIN <> "" Then
                ' A sales number containing SP-, in any letter case, opens in Estimate_Sales mode.
                ' Any other sales number opens in VIEW mode.
                If SIN.ToUpper.Contains("SP-") Then VNo = "Estimate_Sales" Else VNo = "VIEW"
                MAINFORM.SalesGroup("SALES", 101, VNo, Value, "Sales Invoice")
            End If
        ElseIf Goto_Type = "Edit_Salesreturn" Then
            SRIN = ParamString("Select VNo from Salesreturn_Header Where VNo=@Value", Value)
            VNo = ""
            If SRIN <> "" Then VNo = "VIEW" : MAINFORM.SalesGroup("SALESRETURN", 102, VNo, Value, "Salesreturn Invoice")
        ElseIf Goto_Type = "Edit_Purchase" Then
            PIN = ParamString("Select VNo from Purchase_Header Where VNo=@Value", Value)
            VNo = ""
            If PIN <> "" Then VNo = "VIEW" : MAINFORM.PurchaseGroup("PURCHASE", 201, VNo, Value, "Purchase Invoice")
        ElseIf Goto_Type = "Accounts Entry" Then
            CIN = ParamString("Select VNo from Cash_Header Where VNo=@Value", Value)
            VNo = ""
            If CIN <> "" Then VNo = "VIEW" : MAINFORM.AccountsEntry(CIN)
        ElseIf Goto_Type = "Edit_Purchasereturn" Then
            PRIN = ParamString("Select VNo from Purchasereturn_Header Where VNo=@Value", Value)
            VNo = ""
            If PRIN <> "" Then VNo = "VIEW" : MAINFORM.PurchaseGroup("PURCHASERETURN", 202, VNo, Value, "Purchasereturn Invoice")
        ElseIf Goto_Type = "EditProduct" Then
            Dim ID As Integer = ParamInteger("Select ID From Master_Product Where Name=@Value", Value)
            If ID = 0 Then Exit Sub
            Using PROD As New frm_Product_info
                PROD.IDTxt.Text = ID
                If PROD.ShowDialog = DialogResult.OK Then
                End If
            End Using
        ElseIf Goto_Type = "EditAccount" Then
            Dim ROOT, ID, AccountType As String
            ROOT = ParamString("Select Root From Master_Account Where Name=@Value", Value)
            ID = ParamString("Select ID From Master_Account Where Name=@Value", Value)
            AccountType = ParamString("Select AccountType from Master_Account Where Name=@Value", Value)
            ' Only account types 3 and 4 open the customer form. EMPLOYEE accounts also show the
            ' salary page and select the Account page.
            If AccountType = "3" Or AccountType = "4" Then
                Using CUST As New frmAddCustomer
                    CUST.AccountType = AccountType
                    CUST.Root = ROOT
                    CUST.ID = ID
                    If ROOT = "EMPLOYEE" Then
                        CUST.Salary.PageVisible = True
                        CUST.TabPane1.SelectedPage = CUST.Account
                    End If
                    CUST.ShowDialog()
                End Using
            End If
        End If
        ' EditBatch is a separate If, not part of the chain above. It looks up the batch row ID
        ' and product by batch number, and passes the batch as an " AND ID=n" filter string.
        If Goto_Type = "EditBatch" Then

            Using ED As New MASTER_BATCH
                Dim patchno As Integer = ParamInteger("Select ID From Master_BatchList Where batchno=@Value", Value)
                ED.Tag = ParamInteger("Select Product From Master_BatchList Where batchno=@Value", Value)
                ED.BatchIdinfo = " AND ID=" & patchno
                ED.AccessibleName = SingleString("Select Name From Master_Product Where ID =(Select Product From Master_BatchList Where ID='" & patchno & "')")

                ED.AccessibleDescription = "EDIT"
                ED.GridName = "MASTERBATCH_PRODUCT"
                ED.ShowDialog()
                ED.Close()
            End Using
        End If

    End Sub
    ''' <summary>
    ''' Adds each Hashtable entry as a SqlParameter named by its key. The connection is closed here
    ''' only on failure, which also shows a generic message.
    ''' </summary>
    Public Sub Cmd_ExecuteParameter(ByVal Qry As String, ByVal HT As Hashtable)
        Dim key As String
        Try
            ConOpen()
            Cmd = New SqlCommand(Qry, Con)
            For Each key In HT.Keys
                Cmd.Parameters.Add(New SqlParameter(key, HT(key)))
            Next
            Cmd.ExecuteNonQuery()
        Catch ex As Exception
            ConClosed()
            MsgBox("Image Only Error")
        End Try
    End Sub
    Private Function ParamScalar(ByVal Qry As String, ByVal Value As String) As Object
        Try
            ConOpen()
            Cmd = New SqlCommand(Qry, Con)
            ' Callers' queries must name their parameter @Value. A Nothing value is sent as an
            ' empty string. On any error the connection is closed and Nothing is returned.
            Cmd.Parameters.AddWithValue("@Value", If(Value, ""))
            Return Cmd.ExecuteScalar()
        Catch ex As Exception
            ConClosed()
            Return Nothing
        End Try
    End Function
    Private Function ParamString(ByVal Qry As String, ByVal Value As String) As String
        Dim R As Object = ParamScalar(Qry, Value)
        ' Returns an empty string for Nothing or DBNull, which callers such as Goto_Info treat as
        ' not found.
        If R Is Nothing OrElse IsDBNull(R) Then Return ""
        Return R.ToString()
    End Function
    Private Function ParamInteger(ByVal Qry As String, ByVal Value As String) As Integer
        Dim R As Object = ParamScalar(Qry, Value)
        If R Is Nothing OrElse IsDBNull(R) Then Return 0
        Try
            ' A value that cannot be converted also gives 0, so 0 stands for not found, as the
            ' check in EditProduct relies on.
            Return Convert.ToInt32(R)
        Catch ex As Exception
            Return 0
        End Try
    End Function


End Module
