' Loads one Master_Product row into the form's editors, turns the stored supplier, manufacturer,
' tax, benefit, location and unit IDs into display names with follow-up lookups, then locks the
' editors and loads the unit grid. Clear resets the editors to blank-product defaults and is used
' by both the view path and the new-product button. DISABLE and ENABLE switch editability for the
' same set of controls and are used as a pair. The new-product handler chains NewMode, Clear and
' ENABLE, then sets the defaults from MAINFORM options. CHECK_ERROR_GRID checks the name, the unit
' grid and an optional ordering of rate columns before a save.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors

Partial Public Class frm_Product_info
    Inherits XtraForm
    '---------------------------------PRODUCT CREATION PART---------------------------------------------
    Sub SupplierView(ProductName As String)
        ' Clear runs first so that any field this record does not set keeps its default. If
        ' anything below fails, the outer Catch clears the form again.
        Clear()
        Try
            LoadMode()
            Dim Myvalue As String = ""
            ' The argument is matched against the ID column. Single quotes are doubled, so O'Brien
            ' becomes O''Brien inside the N'...' literal. If no row matches, dt.Rows(0) throws and
            ' the outer Catch resets the form.
            Dim dt As DataTable = General_Class.Get_Datatable("Select * From Master_Product Where ID=N'" & Replace(ProductName, "'", "''") & "'")
            Try
                ' IdStatus is False only while IDTxt is written. The outer Catch also sets it back
                ' to True if this block fails.
                IdStatus = False
                IDTxt.Text = dt.Rows(0)("ID").ToString
                IdStatus = True
                If GroupNameTxt.Text = "" Then GroupNameTxt.Text = dt.Rows(0)("Parent")
                NameTxt.Text = dt.Rows(0)("Name")
                ShortNameTxt.Text = dt.Rows(0)("Shortname").ToString
                BarcodeTxt.Text = dt.Rows(0)("Barcode").ToString
                BatchPrefixTxt.Text = dt.Rows(0)("BatchPrefix").ToString
                TaxTxt.Tag = dt.Rows(0)("Tax")
                PackageTxt.Text = dt.Rows(0)("Package")
                GroupNameTxt.Text = dt.Rows(0)("Parent")
                SupplierTxt.Tag = dt.Rows(0)("Supplier")
                ' A missing or unconvertible product type is ignored, and the Goods default from
                ' Clear stays.
                Try
                    ProductType.Text = dt.Rows(0)("pRODUCTTYPE")
                Catch ex As Exception
                End Try
                ' Supplier, manufacturer and tax all follow one pattern: Tag holds the
                ' Master_Account ID and Text holds the name looked up from that ID.
                SupplierTxt.Text = General_Class.SingleString("Select Name From Master_Account Where ID='" & dt.Rows(0)("Supplier") & "'")
                Try
                    ' A failure in the manufacturer lookup is swallowed, so the rest of the record
                    ' still loads.
                    Manufacturertxt.Tag = dt.Rows(0)("Manufacturer")
                    Manufacturertxt.Text = General_Class.SingleString("Select Name From Master_Account Where ID='" & dt.Rows(0)("Manufacturer") & "'")
                Catch ex As Exception
                End Try
                TaxTxt.Tag = dt.Rows(0)("TAX")
                TaxTxt.Text = General_Class.SingleString("Select Name From Master_Account Where ID='" & dt.Rows(0)("TAX") & "'")
                DescriptionTxt.Text = dt.Rows(0)("Description").ToString
                Try
                    ' Val keeps only the leading numeric part, so "12abc" gives 12. Any exception
                    ' in the conversion falls back to 0.
                    MinQtytxt.Text = Val(dt.Rows(0)("MinQty"))
                Catch ex As Exception
                    MinQtytxt.Text = 0
                End Try
                Try
                    MaxQtytxt.Text = Val(dt.Rows(0)("MaxQty"))
                Catch ex As Exception
                    MaxQtytxt.Text = 0
                End Try
                ' The string form of Batch is assigned to a Boolean, so it must read as "True" or
                ' "False". Any other text throws and sends control to the outer Catch.
                BatchChk.Checked = dt.Rows(0)("Batch").ToString
                BenefitNametxt.Text = General_Class.SingleString("Select Name From Master_Benefit Where ID='" & dt.Rows(0)("BenefitName").ToString & "'")
                LocationTxt.Text = General_Class.SingleString("Select Name From Master_Location Where ID='" & dt.Rows(0)("Location").ToString & "'")
                Dim dt1 As New DataTable
                ' The Default Unit list offers only units that have a Master_Pricelist row for
                ' this product. The inner subquery turns each Unit ID into its name.
                dt1 = General_Class.Get_Datatable("Select (Select Name From Master_Unit Where ID=P.Unit) From  Master_Pricelist p Where ProductName='" & Replace(IDTxt.Text, "'", "''") & "'")
                Defaultunittxt.Properties.Items.Clear()
                ' When no table comes back, the list simply stays empty.
                If dt1 IsNot Nothing Then
                    For i = 0 To dt1.Rows.Count - 1
                        Defaultunittxt.Properties.Items.Add(dt1.Rows(i).Item(0))
                    Next
                End If
                ' DefaultUnit stores a Master_Pricelist row ID. The name is therefore found
                ' through that row's Unit column, not looked up directly in Master_Unit.
                Defaultunittxt.Text = General_Class.SingleString("SELECT (Select Name From Master_Unit Where ID=P.Unit) FROM  Master_Pricelist P WHERE ID='" & dt.Rows(0)("DefaultUnit").ToString & "'")
                Defaultunittxt.Tag = dt.Rows(0)("DefaultUnit").ToString
                DefaultqtyTxt.Text = dt.Rows(0)("DefaultQty").ToString
                Try
                    MarginTxt.Text = dt.Rows(0)("MarginPricelist")
                Catch ex As Exception

                End Try
                ' Each flag in this run follows one pattern: a DBNull column gives unchecked, and
                ' any other value is converted to Boolean for the checkbox.
                If IsDBNull(dt.Rows(0)("AutoBatch").ToString) = True Then
                    AutoBatchCHK.Checked = False
                ElseIf IsDBNull(dt.Rows(0)("AutoBatch")) = True Then
                    AutoBatchCHK.Checked = False
                Else
                    AutoBatchCHK.Checked = dt.Rows(0)("AutoBatch")
                End If
                If IsDBNull(dt.Rows(0)("ExpiryDate").ToString) = True Then
                    ExpiryDateCHK.Checked = False
                ElseIf IsDBNull(dt.Rows(0)("ExpiryDate")) = True Then
                    ExpiryDateCHK.Checked = False
                Else
                    ExpiryDateCHK.Checked = dt.Rows(0)("ExpiryDate")
                End If
                If IsDBNull(dt.Rows(0)("InclRate").ToString) = True Then
                    inclratechk.Checked = False
                ElseIf IsDBNull(dt.Rows(0)("InclRate")) = True Then
                    inclratechk.Checked = False
                Else
                    inclratechk.Checked = dt.Rows(0)("InclRate")
                End If


                If IsDBNull(dt.Rows(0)("Weightscale").ToString) = True Then
                    weightscalechk.Checked = False
                ElseIf IsDBNull(dt.Rows(0)("Weightscale")) = True Then
                    weightscalechk.Checked = False
                Else
                    weightscalechk.Checked = dt.Rows(0)("Weightscale")
                End If
                If IsDBNull(dt.Rows(0)("Points").ToString) = True Then
                    Pointschk.Checked = False
                ElseIf IsDBNull(dt.Rows(0)("Points")) = True Then
                    Pointschk.Checked = False
                Else
                    Pointschk.Checked = dt.Rows(0)("Points")
                End If
                If IsDBNull(dt.Rows(0)("Status").ToString) = True Then
                    Stopsales.Checked = False
                ElseIf IsDBNull(dt.Rows(0)("Status")) = True Then
                    Stopsales.Checked = False
                Else
                    Stopsales.Checked = dt.Rows(0)("Status")
                End If
                ' A null image leaves the picture empty, as set by Clear.
                If IsDBNull(dt.Rows(0)("Image")) = False Then
                    TImage.Image = General_Class.Get_Image(dt.Rows(0)("Image"))
                End If
                ' A viewed product is shown read-only. DISABLE is called without Group, so NameTxt
                ' is locked too.
                DISABLE()
                LoadUnit(IDTxt.Text)
                Try
                    ' A null POSRate throws here before the other two rates are read, so all three
                    ' fall back to 0. SMRate and SRepRate are guarded individually.
                    POSRateTxt.Text = dt.Rows(0)("POSRate")
                    If IsDBNull(dt.Rows(0)("SMRate")) = False Then SMRateTxt.Text = dt.Rows(0)("SMRate")
                    If IsDBNull(dt.Rows(0)("SRepRate")) = False Then SRepRateTxt.Text = dt.Rows(0)("SRepRate")
                Catch ex As Exception
                    POSRateTxt.Text = 0
                    SMRateTxt.Text = 0
                    SRepRateTxt.Text = 0
                End Try
            Finally
                ' The table is disposed on both the success path and the failure path.
                If dt IsNot Nothing Then dt.Dispose()
            End Try
        Catch ex As Exception
            ' After a failed load, the form shows blank defaults and IdStatus is left True.
            Clear()
            IdStatus = True
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Sets the editors to blank-product defaults, several of them the text "0" rather than empty.
    ''' GroupNameTxt, Manufacturertxt, ExpiryDateCHK, inclratechk, weightscalechk, Pointschk and
    ''' Stopsales are not touched and keep their previous state.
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
        Defaultunittxt.Text = "NOP"
        Defaultunittxt.Tag = "0"
        DefaultqtyTxt.Text = "1"
        MarginTxt.Text = "0"
        ProductType.Text = "Goods"
        POSRateTxt.Text = 0
        SMRateTxt.Text = 0
        SRepRateTxt.Text = 0
        AutoBatchCHK.Checked = False
        TImage.Image = Nothing
        DGV.Rows.Clear()
        ' Any General_Settings row with Description ProductDetails and Value1 Batch makes Batch
        ' checked by default.
        If General_Class.SingleInteger("SELECT Count(*) From General_Settings Where Description='ProductDetails' And Value1='Batch'") <> 0 Then
            BatchChk.CheckState = CheckState.Checked
        Else
            BatchChk.CheckState = CheckState.Unchecked
        End If
    End Sub
    ''' <summary>
    ''' With Group True, only NameTxt stays editable and every other editor is locked. Any control
    ''' added to the form should be listed both here and in ENABLE.
    ''' </summary>
    Sub DISABLE(Optional ByVal Group As Boolean = False)
        NameTxt.Enabled = False
        If Group = True Then NameTxt.Enabled = True
        GroupNameTxt.Enabled = False
        MinQtytxt.Enabled = False
        MaxQtytxt.Enabled = False
        ShortNameTxt.Enabled = False
        BarcodeTxt.Enabled = False
        BatchPrefixTxt.Enabled = False
        ProductType.Enabled = False
        LocationTxt.Enabled = False
        SupplierTxt.Enabled = False
        Manufacturertxt.Enabled = False
        BenefitNametxt.Enabled = False
        PackageTxt.Enabled = False
        TaxTxt.Enabled = False
        DescriptionTxt.Enabled = False
        AutoBatchCHK.Enabled = False
        Defaultunittxt.Enabled = False
        DefaultqtyTxt.Enabled = False
        MarginTxt.Enabled = False
        TImage.Enabled = False
        DGV.Enabled = False
        BatchChk.Enabled = False
        ExpiryDateCHK.Enabled = False
        weightscalechk.Enabled = False
        Pointschk.Enabled = False
        Stopsales.Enabled = False
        inclratechk.Enabled = False
        POSRateTxt.Enabled = False
        SMRateTxt.Enabled = False
        SRepRateTxt.Enabled = False
    End Sub
    ''' <summary>
    ''' Mirrors DISABLE control for control, except that MarginTxt and TImage appear in a different
    ''' order.
    ''' </summary>
    Sub ENABLE()
        GroupNameTxt.Enabled = True
        NameTxt.Enabled = True
        ShortNameTxt.Enabled = True
        BarcodeTxt.Enabled = True
        BatchPrefixTxt.Enabled = True
        ProductType.Enabled = True
        SupplierTxt.Enabled = True
        Manufacturertxt.Enabled = True
        MinQtytxt.Enabled = True
        MaxQtytxt.Enabled = True
        LocationTxt.Enabled = True
        BenefitNametxt.Enabled = True
        PackageTxt.Enabled = True
        TaxTxt.Enabled = True
        DescriptionTxt.Enabled = True
        AutoBatchCHK.Enabled = True
        Defaultunittxt.Enabled = True
        DefaultqtyTxt.Enabled = True
        TImage.Enabled = True
        MarginTxt.Enabled = True
        DGV.Enabled = True
        BatchChk.Enabled = True
        ExpiryDateCHK.Enabled = True
        weightscalechk.Enabled = True
        Pointschk.Enabled = True
        Stopsales.Enabled = True
        inclratechk.Enabled = True
        POSRateTxt.Enabled = True
        SMRateTxt.Enabled = True
        SRepRateTxt.Enabled = True
    End Sub
    ''' <summary>
    ''' Returns True only when the name has non-space text, the grid has at least one row, and every
    ''' row whose UNIT cell is not NONE has a nonzero numeric tag. When rate validation is on, it
    ''' also requires strictly descending rates in the first row. On failure it shows the
    ''' accumulated message and returns False.
    ''' </summary>
    Function CHECK_ERROR_GRID() As Boolean
        Dim MyStr As String = ""
        Dim MyBool As Boolean = True
        If NameTxt.Text.ToString.Replace(" ", "") = "" Then
            MyStr = "NAME REQUIRED"
            MyBool = False
        Else
            If Me.DGV.Rows.Count = 0 Then
                MyStr &= "PLEASE CREATE ATLEAST ONE UNIT"
                MyBool = False
            Else
                For i = 0 To Me.DGV.Rows.Count - 1
                    ' A row whose UNIT is NONE is skipped by the tag check. For every other row, a
                    ' tag that is missing or non-numeric reads as 0 through Val and fails.
                    If Me.DGV.Rows(i).Cells("UNIT").Value <> "NONE" Then
                        If Val(Me.DGV.Rows(i).Cells("UNIT").Tag) = 0 Then
                            MyStr &= "UNIT,"
                            MyBool = False
                            GoTo ENDPROCESS
                        End If
                    End If
                    ' ErrorText is written only for rows that pass, and MyStr is still empty at
                    ' that point, so passing rows have any earlier error text cleared.
                    Me.DGV.Rows(i).ErrorText = MyStr
                Next
                If NameTxt.Text = "" Then
                    MyStr = "NAME REQUIRED,"
                    MyBool = False
                Else
                    If PRODUCT_RATE_VALIDATION = 1 Then
                        Try
                            Dim PROFIT As Decimal = 0
                            Dim MARGIN As Decimal = 0
                            Dim WHOLE_SALE As Decimal = 0
                            Dim RETAIL As Decimal = 0
                            ' PRODUCT_RATE_VALIDATION_V holds grid column names joined by ">". For
                            ' example, with "C1>C2>C3" and first-row values 100, 90 and 80, the
                            ' check passes. Values 100, 100 and 80 fail with "100>100>80 INVALID".
                            ' Lists of any length other than 2, 3 or 4 are not checked.
                            If PRODUCT_RATE_VALIDATION_V.ToString.Contains(">") Then
                                Dim SP() As String = PRODUCT_RATE_VALIDATION_V.ToString.Split(">")
                                If SP.Count = 4 Then
                                    PROFIT = Val(Me.DGV.Rows(0).Cells(SP(0)).Value)
                                    MARGIN = Val(Me.DGV.Rows(0).Cells(SP(1)).Value)
                                    WHOLE_SALE = Val(Me.DGV.Rows(0).Cells(SP(2)).Value)
                                    RETAIL = Val(Me.DGV.Rows(0).Cells(SP(3)).Value)
                                    ' And is not short-circuited here, but all operands are plain
                                    ' comparisons, so the result matches a chained strict
                                    ' ordering.
                                    If (PROFIT > MARGIN And MARGIN > WHOLE_SALE And WHOLE_SALE > RETAIL) = False Then
                                        MyStr = PROFIT & ">" & MARGIN & ">" & WHOLE_SALE & ">" & RETAIL & " INVALID"
                                        MyBool = False
                                    End If
                                End If
                                If SP.Count = 3 Then
                                    PROFIT = Val(Me.DGV.Rows(0).Cells(SP(0)).Value)
                                    MARGIN = Val(Me.DGV.Rows(0).Cells(SP(1)).Value)
                                    WHOLE_SALE = Val(Me.DGV.Rows(0).Cells(SP(2)).Value)
                                    If (PROFIT > MARGIN And MARGIN > WHOLE_SALE) = False Then
                                        MyStr = PROFIT & ">" & MARGIN & ">" & WHOLE_SALE & " INVALID"
                                        MyBool = False
                                    End If
                                End If
                                If SP.Count = 2 Then
                                    PROFIT = Val(Me.DGV.Rows(0).Cells(SP(0)).Value)
                                    MARGIN = Val(Me.DGV.Rows(0).Cells(SP(1)).Value)
                                    If PROFIT <= MARGIN Then
                                        MyStr = PROFIT & ">" & MARGIN & ">" & WHOLE_SALE & " INVALID"
                                        MyBool = False
                                    End If
                                End If
                            End If
                        Catch ex As Exception
                        End Try
                    End If
                    If MyBool = False Then GoTo ENDPROCESS
                End If
            End If
        End If
' Both the name check and the grid check jump here. The message box shows whatever text
' accumulated along the way.
ENDPROCESS:
        If MyBool = False Then
            MsgBox(MyStr)
            Return False
        End If
        ' Supplier and manufacturer tags are rewritten only when validation succeeds.
        SupplierTxt.Tag = TXT_ASSINGNULLVALUE(SupplierTxt)
        Manufacturertxt.Tag = TXT_ASSINGNULLVALUE(Manufacturertxt)
        Return MyBool
    End Function
    ''' <summary>
    ''' Order matters: NewMode first, then Clear to reset values, then ENABLE to unlock the editors,
    ''' then the unit defaults. The grid is emptied once more just before DEFAULT_UNIT_SET.
    ''' </summary>
    Private Sub NEWPRODUCT_Click(sender As Object, e As EventArgs) Handles BTNNEW.Click
        NewMode()
        Clear()
        ENABLE()
        DGV.Rows.Clear()
        DEFAULT_UNIT_SET(0, True)
        ' On this path, the tag is a Master_Unit ID taken from the options, not a price-list row
        ' ID as in the view path. A missing or non-numeric option gives 0.
        Defaultunittxt.Tag = Val(MAINFORM.GENERAL_OPTIONS_1("DEFAULT_UNIT"))
        ' All flags are first turned off, then each one is switched on only when its option reads
        ' 1 through Val.
        BatchChk.Checked = False
        AutoBatchCHK.Checked = False
        ExpiryDateCHK.Checked = False
        inclratechk.Checked = False
        weightscalechk.Checked = False
        Pointschk.Checked = False
        Stopsales.Checked = False
        Pointschk.CheckState = CheckState.Unchecked
        If Val(MAINFORM.GENERAL_OPTIONS_1("AUTOBATCH")) = 1 Then
            AutoBatchCHK.Checked = True
        End If
        If Val(MAINFORM.GENERAL_OPTIONS_1("EXPIRYDATE")) = 1 Then
            ExpiryDateCHK.Checked = True
        End If
        If Val(MAINFORM.GENERAL_OPTIONS_1("BATCH")) = 1 Then
            BatchChk.Checked = True
        End If
        If Val(MAINFORM.GENERAL_OPTIONS_1("WEIGHTSCALES")) = 1 Then
            weightscalechk.Checked = True
        End If
        If Val(MAINFORM.GENERAL_OPTIONS_1("PRODUCTPOINTS")) = 1 Then
            Pointschk.CheckState = CheckState.Checked
        End If
        If Val(MAINFORM.GENERAL_OPTIONS_1("INCLUSIVERATE")) = 1 Then
            inclratechk.Checked = True
        End If
        ' The numeric tag goes into the query unquoted. The default quantity is the Qty of that
        ' unit.
        Defaultunittxt.Text = General_Class.SingleString("SELECT Name FROM Master_Unit WHERE ID=" & Defaultunittxt.Tag & "")
        DefaultqtyTxt.Text = General_Class.SingleInteger("SELECT Qty  FROM Master_Unit WHERE ID=" & Defaultunittxt.Tag & "")
        ' The batch prefix is assigned before focus moves to the name field, where the user starts
        ' typing.
        AssignBatchPrefix(0)
        NameTxt.Focus()
    End Sub
End Class
