Partial Public Class frm_Product_Inventory
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Doubles every single quote so the text can sit inside a quoted SQL literal, as in O'Neil
    ''' becoming O''Neil. A Nothing input returns an empty string instead of failing on Replace.
    ''' </summary>
    Private Shared Function SqlSafeText(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return value.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Writes the header fields to Master_Product, then the unit grid through Saveunit, then fills
    ''' a missing default unit and stores the image. The dialog closes with OK only when the product
    ''' insert or update succeeded.
    ''' </summary>
    Private Sub Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNSave.Click
        Dim ID As Integer
        ' LoadMode hides Save, so a click raised while a product is only being viewed does
        ' nothing.
        If BTNSave.Visible = False Then Exit Sub
        ' Each guard returns without writing to the database. AssignBatchPrefix runs between the
        ' guards, so it runs even when SpecialConditions then stops the save.
        If CHECK_ERROR_GRID() = False Then Exit Sub
        AssignBatchPrefix(1)

        If SpecialConditions() = False Then Exit Sub

        Dim Res As Boolean = False
        ' The text is converted implicitly to Integer. For a new product it is normally 0, and it
        ' is replaced after the insert.
        ID = IDTxt.Text
        ' An empty default quantity is saved as 1.
        If DefaultqtyTxt.Text = "" Then DefaultqtyTxt.Text = 1
        ' Val of the ID chooses the path: "15" updates row 15, while "0" or non-numeric text
        ' inserts a new row.
        If Val(IDTxt.Text) <> 0 Then
            ' MinQty is always written as 0, and MinQtytxt goes into Openingstock. The
            ' Manufacturer and Supplier Tags are placed without quotes, so each must hold a number
            ' or the word Null for the statement to parse. Barcode and batch prefix are
            ' upper-cased on this path but stored as typed on the insert path.
            Res = General_Class.Cmd_Execute("Update Master_Product Set Name=N'" & SqlSafeText(NameTxt.Text) & "',Root=N'" & "PRODUCT" & "',Child=N'" & SqlSafeText(NameTxt.Text) & "',Parent=N'" & SqlSafeText(GroupNameTxt.Text) & "',ISGroup=N'" & "0" & "',Manufacturer=" & Manufacturertxt.Tag & ",Supplier=" & SupplierTxt.Tag & ",BenefitName='" & BenefitNametxt.Tag & "',Location='" & LocationTxt.Tag & "',DefaultUnit='" & Defaultunittxt.Tag & "',Batch='" & BatchChk.CheckState & "',InclRate='" & inclratechk.CheckState & "' ,Weightscale='" & weightscalechk.CheckState & "',Points='" & Pointschk.CheckState & "',Status='" & Stopsales.CheckState & "',ExpiryDate='" & ExpiryDateCHK.CheckState & "',DefaultQty='" & SqlSafeText(DefaultqtyTxt.Text) & "',Shortname=N'" & SqlSafeText(ShortNameTxt.Text) & "',BarCode=N'" & SqlSafeText(BarcodeTxt.Text.ToUpper) & "',BatchPrefix=N'" & SqlSafeText(BatchPrefixTxt.Text.ToUpper) & "',Tax='" & TaxTxt.Tag & "',Package='" & SqlSafeText(PackageTxt.Text) & "',Description=N'" & SqlSafeText(DescriptionTxt.Text) & "',MinQty=0,Openingstock=N'" & Val(MinQtytxt.Text) & "',MaxQty=N'" & Val(MaxQtytxt.Text) & "',AutoBatch='" & AutoBatchCHK.Checked & "',ProductType='" & SqlSafeText(ProductType.Text) & "',MarginPricelist='" & SqlSafeText(MarginTxt.Text) & "' Where ID='" & SqlSafeText(IDTxt.Text) & "'")
            ' Unit rows are saved under the existing ID only after the product update succeeded.
            If Res = True Then Saveunit(CInt(Val(IDTxt.Text)))
        Else
            ' The new row gets its Date from the database server's GETDATE(), MinQty 0, and
            ' Openingstock from MinQtytxt, as in the update.
            Res = General_Class.Cmd_Execute("INSERT INTO Master_Product(Name,Root,Parent,Child,IsGroup,Supplier,Batch,ExpiryDate,InclRate ,Weightscale,Points,Status,DefaultUnit,DefaultQty,Shortname,BarCode,BenefitName,Location,BatchPrefix,Tax,Package,Description,AutoBatch,Openingstock,MaxQty,Manufacturer,ProductType,MarginPricelist,MinQty,Date) VALUES(N'" & SqlSafeText(NameTxt.Text) & "',N'" & "PRODUCT" & "',N'" & SqlSafeText(GroupNameTxt.Text) & "',N'" & SqlSafeText(NameTxt.Text) & "',N'" & "0" & "'," & SupplierTxt.Tag & ",'" & BatchChk.CheckState & "','" & ExpiryDateCHK.CheckState & "','" & inclratechk.CheckState & "','" & weightscalechk.CheckState & "','" & Pointschk.CheckState & "','" & Stopsales.CheckState & "','" & Defaultunittxt.Tag & "','" & SqlSafeText(DefaultqtyTxt.Text) & "',N'" & SqlSafeText(ShortNameTxt.Text) & "',N'" & SqlSafeText(BarcodeTxt.Text) & "',N'" & BenefitNametxt.Tag & "',N'" & LocationTxt.Tag & "',N'" & SqlSafeText(BatchPrefixTxt.Text) & "','" & TaxTxt.Tag & "','" & SqlSafeText(PackageTxt.Text) & "',N'" & SqlSafeText(DescriptionTxt.Text) & "','" & AutoBatchCHK.Checked & "','" & Val(MinQtytxt.Text) & "','" & Val(MaxQtytxt.Text) & "'," & Manufacturertxt.Tag & ",'" & SqlSafeText(ProductType.Text) & "','" & SqlSafeText(MarginTxt.Text) & "',0,Getdate())")
            If Res = True Then
                ' The new ID is read back as the highest ID with this name, through the @P0
                ' parameter. Two products with the same name resolve to the newer one.
                ID = Sql_Decimal("Select Max(ID) From Master_Product Where Name=@P0", NameTxt.Text)
                ' A new product's stock quantity starts at 0, so Repair Product Stock finds it.
                Sql_Execute("Update Master_Product Set Quantity=0 Where ID=@P0", ID)
                ' Writing the ID back makes the default unit lookup below, and any later save,
                ' treat the product as existing.
                IDTxt.Text = ID
                ' Links the grid's unit rows to the newly created product ID.
                Saveunit((ID))
            End If
        End If
        ' d starts at 0. It stays 0 if the product has no price list rows.
        Dim d As New Integer
        ' This check runs whether or not the save succeeded. A Tag of 0 means no default unit was
        ' chosen, so the lowest price list row ID becomes the default. For example, rows 41 and 42
        ' give DefaultUnit 41, which shows that DefaultUnit stores a Master_Pricelist ID.
        If Val(Defaultunittxt.Tag) = 0 Then
            d = General_Class.SingleInteger("select Min(ID) from Master_Pricelist where ProductName ='" & Val(IDTxt.Text) & "'", False)
            General_Class.Cmd_Execute("Update Master_Product Set DefaultUnit='" & d & "' Where ID='" & Val(IDTxt.Text) & "'")
        End If
        ' On failure the form stays open with the user's input intact.
        If Res = True Then
            ' A non-empty TImage.Tag makes the image it refers to be written into the Image column
            ' of the row matching ID.
            If TImage.Tag <> "" Then General_Class.WriteImage(TImage.Tag, "Image", "ID=" & ID, "Master_Product", False, 512000L)
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub
    ''' <summary>
    ''' The three mode methods set the visibility of the five buttons. Save_Click relies on BTNSave
    ''' being hidden in this view state.
    ''' </summary>
    Sub LoadMode()
        BTNSave.Visible = False
        BTNDELETE.Visible = False
        BTNCANCEL.Visible = False
        BTNNEW.Visible = True
        BTNEDIT.Visible = True
    End Sub
    ''' <summary>
    ''' Editing an existing row shows Delete and hides Edit.
    ''' </summary>
    Sub EditMode()
        BTNSave.Visible = True
        BTNDELETE.Visible = True
        BTNCANCEL.Visible = True
        BTNNEW.Visible = True
        BTNEDIT.Visible = False
    End Sub
    ''' <summary>
    ''' A new product has no saved row, so Delete is hidden.
    ''' </summary>
    Sub NewMode()
        BTNSave.Visible = True
        BTNDELETE.Visible = False
        BTNCANCEL.Visible = True
        BTNNEW.Visible = False
        BTNEDIT.Visible = False
    End Sub

    ''' <summary>
    ''' The argument is matched against the product ID. Any exception clears the form again,
    ''' including the one from Rows(0) when no row matches.
    ''' </summary>
    Sub SupplierView(ByVal ProductName As String)
        Clear()

        Try
            LoadMode()
            Dim s As String = ""
            Using dt As DataTable = General_Class.Get_Datatable("Select * From Master_Product Where ID=N'" & SqlSafeText(ProductName) & "'")
                ' IdStatus is False only while IDTxt is written. The Catch below sets it back to
                ' True if loading fails after this point.
                IdStatus = False
                IDTxt.Text = dt.Rows(0)("ID").ToString()
                IdStatus = True

                ' This only fills an empty group name, and the Parent assignment further down
                ' overwrites it regardless.
                If GroupNameTxt.Text = "" Then GroupNameTxt.Text = dt.Rows(0)("Parent")

                NameTxt.Text = dt.Rows(0)("Name")
                ShortNameTxt.Text = dt.Rows(0)("Shortname").ToString()
                BarcodeTxt.Text = dt.Rows(0)("Barcode").ToString()

                BatchPrefixTxt.Text = dt.Rows(0)("BatchPrefix").ToString()

                ' The tax Tag is assigned again below from the TAX column, together with its
                ' display name.
                TaxTxt.Tag = dt.Rows(0)("Tax")
                PackageTxt.Text = dt.Rows(0)("Package")
                GroupNameTxt.Text = dt.Rows(0)("Parent")
                SupplierTxt.Tag = dt.Rows(0)("Supplier")
                ' An empty Catch leaves the "Goods" value that Clear set.
                Try
                    ProductType.Text = dt.Rows(0)("pRODUCTTYPE")
                Catch ex As Exception
                End Try
                ' Supplier, manufacturer and tax names are all looked up by ID in Master_Account.
                SupplierTxt.Text = General_Class.SingleString("Select Name From Master_Account Where ID='" & dt.Rows(0)("Supplier") & "'")
                Try
                    Manufacturertxt.Tag = dt.Rows(0)("Manufacturer")
                    Manufacturertxt.Text = General_Class.SingleString("Select Name From Master_Account Where ID='" & dt.Rows(0)("Manufacturer") & "'")
                Catch ex As Exception
                End Try
                TaxTxt.Tag = dt.Rows(0)("TAX")
                TaxTxt.Text = General_Class.SingleString("Select Name From Master_Account Where ID='" & dt.Rows(0)("TAX") & "'")

                DescriptionTxt.Text = dt.Rows(0)("Description").ToString()
                Try
                    ' Opening stock is shown in MinQtytxt, matching Save_Click, which writes
                    ' MinQtytxt back into Openingstock.
                    MinQtytxt.Text = Val(dt.Rows(0)("oPENINGSTOCK"))
                Catch ex As Exception
                    MinQtytxt.Text = 0
                End Try
                Try
                    MaxQtytxt.Text = Val(dt.Rows(0)("MaxQty"))
                Catch ex As Exception
                    MaxQtytxt.Text = 0
                End Try
                ' The column's text is converted to Boolean. Text that does not convert throws,
                ' and the outer Catch clears the form.
                BatchChk.Checked = dt.Rows(0)("Batch").ToString()
                BenefitNametxt.Text = General_Class.SingleString("Select Name From Master_Benefit Where ID='" & dt.Rows(0)("BenefitName").ToString() & "'")
                LocationTxt.Text = General_Class.SingleString("Select Name From Master_Location Where ID='" & dt.Rows(0)("Location").ToString() & "'")

                ' The dropdown lists the unit names of this product's price list rows, so only
                ' units with a price row can be picked.
                Dim dtr As New DataTable
                dtr = General_Class.Get_Datatable("Select (Select Name From Master_Unit Where ID=P.Unit) From  Master_Pricelist p Where ProductName='" & SqlSafeText(IDTxt.Text) & "'")
                Defaultunittxt.Properties.Items.Clear()
                If dtr IsNot Nothing Then
                    For i As Integer = 0 To dtr.Rows.Count - 1
                        Defaultunittxt.Properties.Items.Add(dtr.Rows(i)(0))
                    Next
                End If
                ' The stored default is a price list row ID, so the name is reached through that
                ' row's Unit. The Tag keeps the row ID for Save_Click.
                Defaultunittxt.Text = General_Class.SingleString("SELECT (Select Name From Master_Unit Where ID=P.Unit) FROM  Master_Pricelist P WHERE ID='" & dt.Rows(0)("DefaultUnit").ToString() & "'")
                Defaultunittxt.Tag = dt.Rows(0)("DefaultUnit").ToString()
                DefaultqtyTxt.Text = dt.Rows(0)("DefaultQty").ToString()
                Try
                    MarginTxt.Text = dt.Rows(0)("MarginPricelist")
                Catch ex As Exception
                End Try
                ' IsDBNull on a String is never True, so the second test decides. A NULL column
                ' leaves the box unchecked; otherwise the value is converted to Boolean. The same
                ' pattern repeats for each flag below.
                If IsDBNull(dt.Rows(0)("AutoBatch").ToString()) = True Then
                    AutoBatchCHK.Checked = False
                Else
                    If IsDBNull(dt.Rows(0)("AutoBatch")) = True Then
                        AutoBatchCHK.Checked = False
                    Else
                        AutoBatchCHK.Checked = dt.Rows(0)("AutoBatch")
                    End If
                End If

                If IsDBNull(dt.Rows(0)("ExpiryDate").ToString()) = True Then
                    ExpiryDateCHK.Checked = False
                Else
                    If IsDBNull(dt.Rows(0)("ExpiryDate")) = True Then
                        ExpiryDateCHK.Checked = False
                    Else
                        ExpiryDateCHK.Checked = dt.Rows(0)("ExpiryDate")
                    End If
                End If

                If IsDBNull(dt.Rows(0)("InclRate").ToString()) = True Then
                    inclratechk.Checked = False
                Else
                    If IsDBNull(dt.Rows(0)("InclRate")) = True Then
                        inclratechk.Checked = False
                    Else
                        inclratechk.Checked = dt.Rows(0)("InclRate")
                    End If
                End If

                If IsDBNull(dt.Rows(0)("Weightscale").ToString()) = True Then
                    weightscalechk.Checked = False
                Else
                    If IsDBNull(dt.Rows(0)("Weightscale")) = True Then
                        weightscalechk.Checked = False
                    Else
                        weightscalechk.Checked = dt.Rows(0)("Weightscale")
                    End If
                End If

                If IsDBNull(dt.Rows(0)("Points").ToString()) = True Then
                    Pointschk.Checked = False
                Else
                    If IsDBNull(dt.Rows(0)("Points")) = True Then
                        Pointschk.Checked = False
                    Else
                        Pointschk.Checked = dt.Rows(0)("Points")
                    End If
                End If

                If IsDBNull(dt.Rows(0)("Status").ToString()) = True Then
                    Stopsales.Checked = False
                Else
                    If IsDBNull(dt.Rows(0)("Status")) = True Then
                        Stopsales.Checked = False
                    Else
                        Stopsales.Checked = dt.Rows(0)("Status")
                    End If
                End If

                ' With no stored image, the picture stays empty from Clear.
                If IsDBNull(dt.Rows(0)("Image")) = False Then
                    TImage.Image = General_Class.Get_Image(dt.Rows(0)("Image"))
                End If

                DISABLE(False)
                ' The unit grid is filled last. Its text ID is converted to Integer for LoadUnit.
                LoadUnit(IDTxt.Text)
            End Using
        Catch ex As Exception
            ' On any failure the form is cleared. IdStatus is restored because it may have been
            ' left False above.
            Clear()
            IdStatus = True
            Exit Sub
        Finally
        End Try

    End Sub


    ''' <summary>
    ''' Resets every field to the defaults used for a new product and empties the unit grid.
    ''' </summary>
    Sub Clear()
        IDTxt.Text = 0
        NameTxt.Text = ""
        ShortNameTxt.Text = "0"
        BarcodeTxt.Text = ""
        SupplierTxt.Tag = "0"
        SupplierTxt.Text = ""

        BatchPrefixTxt.Text = ""
        LocationTxt.Text = ""
        BenefitNametxt.Text = ""

        PackageTxt.Text = "0"
        TaxTxt.SelectedIndex = 0
        DescriptionTxt.Text = "0"
        MinQtytxt.Text = "0"
        MaxQtytxt.Text = "0"
        ' The Tag "0" makes Save_Click pick the lowest price list row as the default unit.
        Defaultunittxt.Text = "NOP"
        Defaultunittxt.Tag = "0"
        DefaultqtyTxt.Text = "1"
        MarginTxt.Text = "0"
        ProductType.Text = "Goods"
        AutoBatchCHK.Checked = False
        TImage.Image = Nothing

        DGV.Rows.Clear()
        ' Batch is checked when at least one General_Settings row has Description 'ProductDetails'
        ' and Value1 'Batch'.
        If General_Class.SingleInteger("SELECT Count(*) From General_Settings Where Description='ProductDetails' And Value1='Batch'", False) <> 0 Then
            BatchChk.CheckState = CheckState.Checked
        Else
            BatchChk.CheckState = CheckState.Unchecked
        End If

    End Sub
End Class
