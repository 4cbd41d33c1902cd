Partial Module General_Class
    Function SingleInteger(ByVal Qry As String, Optional ByVal Flag As Boolean = False) As Integer
        Return Convert.ToInt32(SingleDecimal(Qry))
    End Function
    Function SingleDouble(ByVal Qry As String) As Double
        Return Convert.ToDouble(SingleDecimal(Qry))
    End Function
    Function SingleSingle(ByVal Qry As String) As Single
        Return Convert.ToSingle(SingleDecimal(Qry))
    End Function
    Function Get_TableID(ByVal TableName As String, ByVal ColumnName As String, ByVal Value As String) As Integer
        Return ParamInteger("Select ID From " & TableName & " Where " & ColumnName & "=@Value", Value)
    End Function
    ' The columns as " Col1 , Col2 , ColN ", so Get_Duplicate_Table_Row can cut " Col ," out of it.
    Function Get_SpaceColumns(ByVal TName As String) As String
        Return " " & String.Join(" , ", A_List_Column(TName).ToArray()) & " "
    End Function
    ' Buttons is the Message_Box layout (OK, YESNO, ...). It returns the button pressed in capitals,
    ' or in input mode the typed text, DefaultText when the box is not confirmed.
    Function Cus_Msg_Box(ByVal Title As String, ByVal Message As String, ByVal InputMode As Boolean, ByVal DefaultText As String, ByVal Buttons As String) As String
        Using FB As New Message_Box
            FB.Tag = Buttons
            FB.Text = Title
            FB.Label1.Text = Message
            FB.TxtBOX.Visible = InputMode
            FB.TxtBOX.Text = DefaultText
            Dim Result As DialogResult = FB.ShowDialog()
            If Not InputMode Then Return Result.ToString.ToUpper
            If Result = DialogResult.OK Then Return FB.TxtBOX.Text
        End Using
        Return DefaultText
    End Function
    Function Cus_Multiline_Box(ByVal Title As String, ByVal Caption As String, ByVal InputMode As Boolean, ByVal DefaultText As String, ByVal Buttons As String, ByVal Buttons2 As String) As String
        Using FB As New Multple_String_Box
            FB.Tag = Buttons
            FB.Text = Title
            FB.TxtBOX.Visible = InputMode
            FB.TxtBOX.Text = DefaultText
            If FB.ShowDialog() = DialogResult.OK Then Return FB.TxtBOX.Text
        End Using
        Return DefaultText
    End Function
    ' Opens the account card (a new account when ID is 0) and writes the saved name and ID into Target.
    Sub EDIT_ACCOUNT(ByVal Target As Object, ByVal ID As Integer, ByVal Root As String, ByVal AccountType As Integer, ByVal Name As String, ByVal Extra As String)
        Using CUST As New frmAddCustomer
            CUST.ID = ID
            CUST.Root = Root
            CUST.AccountType = AccountType
            CUST.Text = Name
            If ID = 0 Then CUST.Fullnametxt.Text = Name
            If CUST.ShowDialog() = DialogResult.OK AndAlso Target IsNot Nothing Then
                Target.Text = CUST.Text
                Target.Tag = ParamInteger("Select ID From Master_Account Where Name=@Value", CUST.Text)
            End If
        End Using
    End Sub
    ' Opens the product card (a new product when ID is 0) and returns the saved product name.
    Function EDIT_PRODUCT(ByVal ID As Integer, ByVal Name As String) As String
        Using PROD As New frm_Product_info
            PROD.IDTxt.Text = ID
            PROD.NameData = Name
            If PROD.ShowDialog() = DialogResult.OK Then Return PROD.NameTxt.Text
        End Using
        Return Name
    End Function
End Module
