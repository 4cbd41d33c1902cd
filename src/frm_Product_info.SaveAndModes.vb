Imports DevExpress.XtraEditors
Partial Public Class frm_Product_info
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Checks that the name, and optionally the barcode and short name, are unique, then turns the
    ''' names typed in the lookup fields into IDs kept in each field's Tag. It creates missing
    ''' manufacturer and benefit records along the way. It returns False at the first failed check.
    ''' Save_Click builds its SQL from these Tags, so this must run before that SQL is built.
    ''' </summary>
    Public Function SpecialConditions() As Boolean
        ' Excluding the current ID lets an existing product be saved again under its own name
        ' without being counted as a duplicate of itself.
        If General_Class.SingleInteger("SELECT COUNT(*) FROM MASTER_PRODUCT WHERE ID<>'" & IDTxt.Text & "' AND Name='" & NameTxt.Text.Replace("'", "''") & "'", False) > 0 Then
            MsgBox("Already Exist,Change Name", MsgBoxStyle.Exclamation)
            NameTxt.Focus()
            Return False
        End If
        ' The barcode check runs only when the option equals 1. An empty barcode is never checked,
        ' so any number of products may have no barcode.
        If MAINFORM.GENERAL_OPTIONS_1.Item("NOTDUPLICATEBARCODE") = 1 Then
            If BarcodeTxt.Text <> "" AndAlso General_Class.SingleInteger("SELECT COUNT(*) FROM MASTER_PRODUCT WHERE ID<>'" & IDTxt.Text & "' AND BarCode='" & BarcodeTxt.Text.Replace("'", "''") & "'", False) > 0 Then
                MsgBox("Already Exist,Change Barcode", MsgBoxStyle.Exclamation)
                Return False
            End If
        End If

        ' Same rule as the barcode check, gated by its own option, and also skipped for an empty
        ' short name.
        If MAINFORM.GENERAL_OPTIONS_1.Item("NOTDUPLICATESHORTNAME") = 1 Then
            If ShortNameTxt.Text <> "" Then
                If General_Class.SingleInteger("SELECT COUNT(*) FROM MASTER_PRODUCT WHERE ID<>'" & IDTxt.Text & "' AND ShortName='" & ShortNameTxt.Text.Replace("'", "''") & "'", False) > 0 Then
                    MsgBox("Already Exist,Change ShortName", MsgBoxStyle.Exclamation)
                    Return False
                End If
            End If
        End If

        ' This comparison runs before the group default below, so an empty name with an empty
        ' group is refused here.
        If NameTxt.Text = GroupNameTxt.Text Then
            MsgBox("Name,Group Not Allowed To Equal!", MsgBoxStyle.Exclamation)
            Return False
        End If

        ' The default is applied after the equality check, so a product named PRODUCT with an
        ' empty group passes.
        If GroupNameTxt.Text = "" Then GroupNameTxt.Text = "PRODUCT"

        ' Each lookup stores the matched ID in the field's Tag. A Tag of 0 is treated below as no
        ' match.
        TaxTxt.Tag = General_Class.SingleInteger("Select ID From Master_Account Where Name='" & TaxTxt.Text.Replace("'", "''") & "'", False)
        Manufacturertxt.Tag = General_Class.SingleInteger("Select ID From Master_Account Where Name='" & Manufacturertxt.Text.Replace("'", "''") & "'", False)
        BenefitNametxt.Tag = General_Class.SingleInteger("Select ID From Master_Benefit Where Name='" & BenefitNametxt.Text.Replace("'", "''") & "'", False)
        LocationTxt.Tag = General_Class.SingleInteger("Select ID From Master_Location Where Name='" & LocationTxt.Text.Replace("'", "''") & "'", False)
        ' The default unit resolves to this product's price-list row for that unit name, not to
        ' the unit's own ID. A product not yet saved has no such row.
        Defaultunittxt.Tag = General_Class.SingleInteger("Select ID From  Master_Pricelist Where Unit=(Select ID From Master_Unit Where Name='" & Defaultunittxt.Text.Replace("'", "''") & "') And ProductName='" & IDTxt.Text & "'", False)
        ' An unmatched manufacturer is inserted as an upper-cased BRAND account of type 19 and
        ' then read back for its ID. If the insert fails, the Tag stays 0.
        If Val(Manufacturertxt.Tag) = 0 Then
            If General_Class.Cmd_Execute("Insert Into Master_Account(Root,Name,Child,Parent,ISGroup ,ShortName ,AccountType,Partytype)Values('BRAND','" & Manufacturertxt.Text.ToUpper.Replace("'", "''") & "','" & Manufacturertxt.Text.ToUpper.Replace("'", "''") & "','BRAND','0' ,'','19','BRAND')") Then
                Manufacturertxt.Tag = General_Class.SingleInteger("Select ID From Master_Account Where Name='" & Manufacturertxt.Text.ToUpper.Replace("'", "''") & "'", False)
            End If
        End If
        ' Same create-then-reread step for the benefit name, under CATEGORY.
        If Val(BenefitNametxt.Tag) = 0 Then
            If General_Class.Cmd_Execute("Insert Into Master_benefit(Root,Name,Child,Parent,ISGroup ,ShortName )Values('CATEGORY','" & BenefitNametxt.Text.ToUpper.Replace("'", "''") & "','" & BenefitNametxt.Text.ToUpper.Replace("'", "''") & "','CATEGORY','0' ,'')") Then
                BenefitNametxt.Tag = General_Class.SingleInteger("Select ID From Master_Benefit Where Name='" & BenefitNametxt.Text.ToUpper.Replace("'", "''") & "'", False)
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Order matters here. The grid is checked and the batch prefix assigned before
    ''' SpecialConditions fills the Tags that both SQL statements read.
    ''' </summary>
    Private Sub Save_Click(sender As Object, e As EventArgs) Handles BTNSave.Click
        ' The Ctrl+S handler calls this directly. This guard keeps it from saving in load mode,
        ' where BTNSave is hidden.
        If BTNSave.Visible = False Then Exit Sub
        If Not CHECK_ERROR_GRID() Then Exit Sub
        AssignBatchPrefix(1)
        If Not SpecialConditions() Then Exit Sub

        Dim STR As String
        Dim BAB As Boolean = False
        Dim ID As Integer = Me.IDTxt.Text
        ' An empty default quantity is saved as 1.
        If DefaultqtyTxt.Text = "" Then DefaultqtyTxt.Text = 1
        ' A nonzero ID updates the loaded product. Zero inserts a new one.
        If Val(IDTxt.Text) <> 0 Then
            BAB = General_Class.Cmd_Execute("Update Master_Product Set Name=N'" & NameTxt.Text.Replace("'", "''") & "',Root=N'PRODUCT',Child=N'" & NameTxt.Text.Replace("'", "''") & "',Parent=N'" & GroupNameTxt.Text.Replace("'", "''") & "',ISGroup=N'0',Manufacturer=" & Manufacturertxt.Tag & ",Supplier=" & SupplierTxt.Tag & ",BenefitName='" & BenefitNametxt.Tag & "',Location='" & LocationTxt.Tag & "',DefaultUnit='" & Defaultunittxt.Tag & "',Batch='" & BatchChk.CheckState & "',InclRate='" & inclratechk.CheckState & "' ,Weightscale='" & weightscalechk.CheckState & "',Points='" & Pointschk.CheckState & "',Status='" & Stopsales.CheckState & "',ExpiryDate='" & ExpiryDateCHK.CheckState & "',DefaultQty='" & DefaultqtyTxt.Text.Replace("'", "''") & "',Shortname=N'" & ShortNameTxt.Text.Replace("'", "''") & "',BarCode=N'" & BarcodeTxt.Text.ToUpper.Replace("'", "''") & "',BatchPrefix=N'" & BatchPrefixTxt.Text.ToUpper.Replace("'", "''") & "',Tax='" & TaxTxt.Tag & "',Package='" & PackageTxt.Text.Replace("'", "''") & "',Description=N'" & DescriptionTxt.Text.Replace("'", "''") & "',MinQty=N'" & Val(MinQtytxt.Text) & "',MaxQty=N'" & Val(MaxQtytxt.Text) & "',AutoBatch='" & AutoBatchCHK.Checked & "',ProductType='" & ProductType.Text.Replace("'", "''") & "',MarginPricelist='" & MarginTxt.Text.Replace("'", "''") & "',POSRate='" & Val(POSRateTxt.Text) & "',SMRate='" & Val(SMRateTxt.Text) & "' ,SRepRate='" & Val(SRepRateTxt.Text) & "' Where ID='" & Me.IDTxt.Text & "'")
            If BAB = True Then
                Saveunit(Val(IDTxt.Text))
            End If
        Else
            STR = "INSERT INTO Master_Product(Name,Root,Parent,Child,IsGroup,Supplier,Batch,ExpiryDate,InclRate ,Weightscale,Points,Status,DefaultUnit,DefaultQty,Shortname,BarCode,BenefitName,Location,BatchPrefix,Tax,Package,Description,AutoBatch,MinQty,MaxQty,Manufacturer,ProductType,MarginPricelist,POSRate,SMRate ,SRepRate) VALUES(N'" & NameTxt.Text.Replace("'", "''") & "',N'PRODUCT',N'" & GroupNameTxt.Text.Replace("'", "''") & "',N'" & NameTxt.Text.Replace("'", "''") & "',N'0'," & SupplierTxt.Tag & ",'" & BatchChk.CheckState & "','" & ExpiryDateCHK.CheckState & "','" & inclratechk.CheckState & "','" & weightscalechk.CheckState & "','" & Pointschk.CheckState & "','" & Stopsales.CheckState & "','" & Defaultunittxt.Tag & "','" & DefaultqtyTxt.Text.Replace("'", "''") & "',N'" & ShortNameTxt.Text.Replace("'", "''") & "',N'" & BarcodeTxt.Text.Replace("'", "''") & "',N'" & BenefitNametxt.Tag & "',N'" & LocationTxt.Tag & "',N'" & BatchPrefixTxt.Text.Replace("'", "''") & "','" & TaxTxt.Tag & "','" & PackageTxt.Text.Replace("'", "''") & "',N'" & DescriptionTxt.Text.Replace("'", "''") & "','" & AutoBatchCHK.Checked & "','" & Val(MinQtytxt.Text) & "','" & Val(MaxQtytxt.Text) & "'," & Manufacturertxt.Tag & ",'" & ProductType.Text.Replace("'", "''") & "','" & MarginTxt.Text.Replace("'", "''") & "','" & Val(POSRateTxt.Text) & "','" & Val(SMRateTxt.Text) & "' ,'" & Val(SRepRateTxt.Text) & "')"
            BAB = General_Class.Cmd_Execute(STR)
            If BAB = True Then
                ' The insert returns no key, so the new ID is taken as the highest ID with this
                ' name. SpecialConditions has already refused duplicate names.
                ID = General_Class.SingleInteger("Select Max(ID) From Master_Product Where Name=N'" & NameTxt.Text.Replace("'", "''") & "'", False)
                ' IDTxt is refreshed so the default-unit step below finds the new product's price
                ' rows.
                IDTxt.Text = ID
                Saveunit(ID)
            End If
        End If
        Dim DU As Integer = 0
        ' When no default unit resolved, the product's lowest price-list row becomes the default.
        ' This runs after Saveunit, so the rows just written are included.
        If Val(Defaultunittxt.Tag) = 0 Then
            DU = General_Class.SingleInteger("select Min(ID) from Master_Pricelist where ProductName ='" & Val(IDTxt.Text) & "'", False)
            General_Class.Cmd_Execute("Update Master_Product Set DefaultUnit='" & DU & "' Where ID='" & Val(IDTxt.Text) & "'")
        End If
        If BAB = True Then
            ' The image is stored only when a file was picked, because TImage.Tag holds the chosen
            ' path. Setting DialogResult then closes the form when it is shown modally.
            If TImage.Tag <> "" Then General_Class.WriteImage(TImage.Tag, "Image", "ID=" & ID, "Master_Product", False, 512000)
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If

    End Sub

    ''' <summary>
    ''' Browsing state. Only New and Edit are shown, which also disables Ctrl+S through the guard in
    ''' Save_Click.
    ''' </summary>
    Public Sub LoadMode()
        Me.BTNSave.Visible = False
        Me.BTNDELETE.Visible = False
        Me.BTNCANCEL.Visible = False
        Me.BTNNEW.Visible = True
        Me.BTNEDIT.Visible = True
    End Sub

    ''' <summary>
    ''' Editing an existing product. Delete is offered and Edit is hidden while the edit is in
    ''' progress.
    ''' </summary>
    Public Sub EditMode()
        Me.BTNSave.Visible = True
        Me.BTNDELETE.Visible = True
        Me.BTNCANCEL.Visible = True
        Me.BTNNEW.Visible = True
        Me.BTNEDIT.Visible = False
    End Sub

    ''' <summary>
    ''' Entering a new product. Only Save and Cancel are shown, since there is nothing yet to delete
    ''' or edit.
    ''' </summary>
    Public Sub NewMode()
        Me.BTNSave.Visible = True
        Me.BTNDELETE.Visible = False
        Me.BTNCANCEL.Visible = True
        Me.BTNNEW.Visible = False
        Me.BTNEDIT.Visible = False
    End Sub

End Class
