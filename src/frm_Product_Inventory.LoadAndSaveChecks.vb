' The product form's Load (with LoadCombo and GoToEdit), AssignBatchPrefix and SpecialConditions, and the
' Cancel button's handler.
Partial Public Class frm_Product_Inventory

    ''' <summary>
    ''' Load runs TEMPLATE and fills the drop-down lists first, then takes a group passed in by the
    ''' caller, and only then shows the product through GoToEdit.
    ''' </summary>
    Private Sub frm_Product_Inventory_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        TEMPLATE()
        LoadCombo()

        ' A caller can pass a group name in GroupNameTxt.Tag; it is copied into the box, and the
        ' tag is emptied either way.
        If GroupNameTxt.Tag <> "" Then
            GroupNameTxt.Text = GroupNameTxt.Tag
        End If
        GroupNameTxt.Tag = ""


        GoToEdit()
    End Sub

    ''' <summary>
    ''' Each list is cleared before it is filled, so calling this again gives no duplicates.
    ''' Manufacturers are the accounts of type 19, the same type SpecialConditions gives to a brand
    ''' it creates.
    ''' </summary>
    Sub LoadCombo()
        Dim dt As New DataTable

        dt = General_Class.Get_Datatable("Select Name From Master_Account Where AccountType=50  Order By Name")
        TaxTxt.Properties.Items.Clear()
        For i = 0 To dt.Rows.Count - 1
            TaxTxt.Properties.Items.Add(dt.Rows(i)(0))
        Next
        dt = General_Class.Get_Datatable("Select Name From Master_Benefit  Order By Name")
        BenefitNametxt.Properties.Items.Clear()
        For i = 0 To dt.Rows.Count - 1
            BenefitNametxt.Properties.Items.Add(dt.Rows(i)(0))
        Next
        dt = General_Class.Get_Datatable("Select Name From Master_Location Order By Name")
        LocationTxt.Properties.Items.Clear()
        For i = 0 To dt.Rows.Count - 1
            LocationTxt.Properties.Items.Add(dt.Rows(i)(0))
        Next
        dt = General_Class.Get_Datatable("Select Name from Master_Account Where Accounttype=19 Order By Name")
        Manufacturertxt.Properties.Items.Clear()
        For i = 0 To dt.Rows.Count - 1
            Manufacturertxt.Properties.Items.Add(dt.Rows(i)(0))
        Next

    End Sub

    ''' <summary>
    ''' An empty or non-numeric IDTxt gives Val 0, which starts a new product; any other value shows
    ''' the stored product with that ID.
    ''' </summary>
    Sub GoToEdit()
        If Val(IDTxt.Text) = 0 Then
            Call NEWPRODUCT_Click(Nothing, Nothing)

        Else
            Call SupplierView(Val(IDTxt.Text))
        End If
    End Sub

    ''' <summary>Cancel drops the edits: a saved product is shown again as stored, a new one is cleared.</summary>
    Private Sub BTNCANCEL_Click(sender As Object, e As EventArgs) Handles BTNCANCEL.Click
        If Val(IDTxt.Text) <> 0 Then
            SupplierView(Val(IDTxt.Text))
            LoadMode()
        Else
            Clear()
            DISABLE()
            LoadMode()
        End If
    End Sub

    ''' <summary>
    ''' Acts only for a new product (ID 0). With AUTOPRODUCTBARCODE on, the barcode is the highest
    ''' numeric barcode from 1 to 100000 plus one, padded to four digits: a highest barcode of 57
    ''' gives "0058", while 12345 gives "12346" unpadded. The box is then locked. Any error here is
    ''' swallowed, and the barcode is left as it was.
    ''' </summary>
    Sub AssignBatchPrefix(ByVal INT As Integer)
        Dim INT1, INT2, INT3 As Integer
        If Val(IDTxt.Text) = 0 Then


            Dim S, S1 As String
            Try
                If MAINFORM.GENERAL_OPTIONS_1("AUTOPRODUCTBARCODE") = 1 Then

                    S1 = General_Class.SingleInteger("Select MAX(Barcode) from (SELECT dbo.removechar(barcode) as barcode FROM Master_Product  ) as T Where Convert(BigInt,Barcode) Between 1 And 100000", False) + 1
                    If S1.Length = 1 Then
                        S1 = "000" + S1
                    ElseIf S1.Length = 2 Then
                        S1 = "00" + S1
                    ElseIf S1.Length = 3 Then
                        S1 = "0" + S1
                    End If

                    BarcodeTxt.Text = S1

                    BarcodeTxt.ReadOnly = True
                End If
            Catch ex As Exception

            End Try




            ' An empty short name or description, or one holding "0", takes the product name.
            If ShortNameTxt.Text = "" Or ShortNameTxt.Text = "0" Then
                ShortNameTxt.Text = NameTxt.Text
            End If

            If DescriptionTxt.Text = "" Or DescriptionTxt.Text = "0" Then
                DescriptionTxt.Text = NameTxt.Text
            End If

            ' The batch prefix follows the highest three-letter prefix stored, counting like an
            ' odometer over A to Z. With none stored it is "AAA" itself, without any step.
            S = General_Class.SingleString("Select Upper(Max(BatchPrefix))  from Master_Product Where LEN(BatchPrefix)=3")
            If S = "" Then S = Nothing
            If S Is Nothing Then
                S = "AAA"
                INT1 = Asc("A")
                INT2 = Asc("A")
                INT3 = Asc("A")
            Else
                If Not IsDBNull(S(2)) Then
                    INT3 = Asc(S(2))
                End If
                If Not IsDBNull(S(1)) Then
                    INT2 = Asc(S(1))
                End If
                If Not IsDBNull(S(0)) Then
                    INT1 = Asc(S(0))
                End If
                If IsDBNull(S(2)) Then
                    INT3 = Asc("A")
                End If

                If IsDBNull(S(1)) Then
                    INT2 = Asc("A")
                End If

                ' Code 90 is "Z". Examples: "ABC" gives "ABD", "ABZ" gives "ACA", and "AZZ" gives
                ' "BAA".
                If Asc(S(2)) = 90 And Asc(S(1)) = 90 Then
                    INT3 = Asc("A")
                    INT2 = Asc("A")
                    INT1 = Asc(S(0)) + 1
                ElseIf Asc(S(2)) = 90 Then
                    INT3 = Asc("A")
                    INT2 = Asc(S(1)) + 1
                Else
                    INT3 = Asc(S(2)) + 1
                End If
            End If
            BatchPrefixTxt.Text = Chr(INT1) + Chr(INT2) + Chr(INT3)
            ' The prefix is only warned about, not replaced, when another auto-batch product
            ' already uses it.
            If General_Class.SingleInteger("SELECT COUNT(*) FROM MASTER_PRODUCT WHERE ID<>'" & Replace(IDTxt.Text, "'", "''") & "' AND AUTOBATCH='TRUE' AND BATCHPREFIX='" & Replace(BatchPrefixTxt.Text, "'", "''") & "'", False) > 0 Then
                MsgBox("ALREADY EXIST,CHANGE BATCHPREFIX")


            End If
        Else
        End If
    End Sub

    ''' <summary>
    ''' The pre-save checks, in order. A duplicate name is always refused. A duplicate barcode or
    ''' short name is refused only when its general option is 1 and the box is not empty. A name
    ''' equal to the group is also refused. The first failure shows a message and returns False
    ''' before anything is written.
    ''' </summary>
    Public Function SpecialConditions() As Boolean
        If General_Class.SingleInteger("SELECT COUNT(*) FROM MASTER_PRODUCT WHERE ID<>'" & IDTxt.Text & "' AND Name=N'" & NameTxt.Text.Replace("'", "''") & "'", False) > 0 Then
            MsgBox("Already Exist,Change Name", MsgBoxStyle.Exclamation)
            NameTxt.Focus()
            Return False
        End If
        If MAINFORM.GENERAL_OPTIONS_1.Item("NOTDUPLICATEBARCODE") = 1 Then
            If BarcodeTxt.Text <> "" AndAlso General_Class.SingleInteger("SELECT COUNT(*) FROM MASTER_PRODUCT WHERE ID<>'" & IDTxt.Text & "' AND BarCode='" & BarcodeTxt.Text.Replace("'", "''") & "'", False) > 0 Then
                MsgBox("Already Exist,Change Barcode", MsgBoxStyle.Exclamation)
                Return False
            End If
        End If

        If MAINFORM.GENERAL_OPTIONS_1.Item("NOTDUPLICATESHORTNAME") = 1 Then
            If ShortNameTxt.Text <> "" Then
                If General_Class.SingleInteger("SELECT COUNT(*) FROM MASTER_PRODUCT WHERE ID<>'" & IDTxt.Text & "' AND ShortName='" & ShortNameTxt.Text.Replace("'", "''") & "'", False) > 0 Then
                    MsgBox("Already Exist,Change ShortName", MsgBoxStyle.Exclamation)
                    Return False
                End If
            End If
        End If

        If NameTxt.Text = GroupNameTxt.Text Then
            MsgBox("Name,Group Not Allowed To Equal!", MsgBoxStyle.Exclamation)
            Return False
        End If

        ' An empty group is saved as "PRODUCT".
        If GroupNameTxt.Text = "" Then GroupNameTxt.Text = "PRODUCT"

        ' Each chosen name is turned into its ID in the box's Tag; a name with no row gives 0,
        ' which the steps below test.
        TaxTxt.Tag = General_Class.SingleInteger("Select ID From Master_Account Where Name='" & TaxTxt.Text.Replace("'", "''") & "'", False)
        Manufacturertxt.Tag = General_Class.SingleInteger("Select ID From Master_Account Where Name='" & Manufacturertxt.Text.Replace("'", "''") & "'", False)
        BenefitNametxt.Tag = General_Class.SingleInteger("Select ID From Master_Benefit Where Name='" & BenefitNametxt.Text.Replace("'", "''") & "'", False)
        LocationTxt.Tag = General_Class.SingleInteger("Select ID From Master_Location Where Name='" & LocationTxt.Text.Replace("'", "''") & "'", False)
        ' The default unit's Tag is the price-list row linking this product's ID to the named
        ' unit.
        Defaultunittxt.Tag = General_Class.SingleInteger("Select ID From  Master_Pricelist Where Unit=(Select ID From Master_Unit Where Name='" & Defaultunittxt.Text.Replace("'", "''") & "') And ProductName='" & IDTxt.Text & "'", False)
        ' A manufacturer not yet on file is created as a BRAND account of type 19 with its name in
        ' upper case. Its new ID is then read back by that upper-case name.
        If Val(Manufacturertxt.Tag) = 0 Then
            If General_Class.Cmd_Execute("Insert Into Master_Account(Root,Name,Child,Parent,ISGroup ,ShortName ,AccountType,Partytype)Values('BRAND','" & Manufacturertxt.Text.ToUpper.Replace("'", "''") & "','" & Manufacturertxt.Text.ToUpper.Replace("'", "''") & "','BRAND','0' ,'','19','BRAND')") Then
                Manufacturertxt.Tag = General_Class.SingleInteger("Select ID From Master_Account Where Name='" & Manufacturertxt.Text.ToUpper.Replace("'", "''") & "'", False)
            End If
        End If
        ' A category missing from Master_Benefit is created the same way under CATEGORY, and its
        ' ID is read back.
        If Val(BenefitNametxt.Tag) = 0 Then
            If General_Class.Cmd_Execute("Insert Into Master_benefit(Root,Name,Child,Parent,ISGroup ,ShortName )Values('CATEGORY','" & BenefitNametxt.Text.ToUpper.Replace("'", "''") & "','" & BenefitNametxt.Text.ToUpper.Replace("'", "''") & "','CATEGORY','0' ,'')") Then
                BenefitNametxt.Tag = General_Class.SingleInteger("Select ID From Master_Benefit Where Name='" & BenefitNametxt.Text.ToUpper.Replace("'", "''") & "'", False)
            End If
        End If
        ' Reached only once every check has passed, after any missing manufacturer or category
        ' rows have been added.
        Return True
    End Function

End Class
