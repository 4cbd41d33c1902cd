' Sets up a batch picker/editor form for one product in one of three modes held in
' AccessibleDescription (EDIT, SELECT, NEW) and proposes new batch numbers. On Shown, a
' purchase-grid barcode can turn NEW into SELECT; Template and SHOWNINFO then lay out controls for
' the mode, and SHOWNINFO loads existing batches for SELECT and EDIT. NEWBATCHNO fills one grid
' row with a generated batch number and product defaults. These methods share form state:
' AccessibleDefaultActionDescription doubles as an enter-key flag and an "a" marker that forces
' auto numbering.
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraPrinting.Native.ExportOptionsPropertiesNames
Partial Public Class MASTER_BATCH
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The product ID and name come in through Tag and AccessibleName, so the caller must set them
    ''' before the form is shown.
    ''' </summary>
    Sub SHOWNINFO()
        LID.Text = Me.Tag
        LPRODUCT.Text = Me.AccessibleName
        BTN_CHANGE.Visible = False
        Me.DGV.AllowUserToAddRows = False


        PANEL_SEARCH.Visible = False
        BTNPREVIOUS.Visible = False
        BTNNEXT.Visible = False
        LTop.Visible = False
        BATCHTXT.Visible = False
        If Me.AccessibleDescription = "EDIT" Then
            Me.DGV.SelectionMode = DataGridViewSelectionMode.CellSelect
            Me.DGV.Focus()
            BatchNo.ReadOnly = True
            BTN_CHANGE.Visible = True
            BTNPREVIOUS.Visible = True
            BTNNEXT.Visible = True
            LTop.Visible = True

        ElseIf Me.AccessibleDescription = "SELECT" Then
            Me.DGV.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            BATCHTXT.Focus()
            PANEL_SEARCH.Visible = True

        ElseIf Me.AccessibleDescription = "NEW" Then
            Me.DGV.SelectionMode = DataGridViewSelectionMode.CellSelect
            ' In NEW mode the grid starts over with a single blank row, and NEWBATCHNO(0) targets
            ' that row.
            Me.DGV.Rows.Clear()
            Dim ER As Boolean = False
            'WE HAVE TO ADD TWO ROW WORKAROUND IN parent when there is only one row windows make its readonly
            Try
                Me.DGV.Rows.Add()


            Catch ex As Exception
                ER = True
            End Try
            If ER = True Then
                If Me.AccessibleDescription = "NEW" Then NEWBATCHNO(0)

            End If
            Me.DGV.Focus()
            BTN_CHANGE.Visible = True
        End If
        ' Any nonzero ExpiryDate on the product sets ExpiryProduct; the lookup's default of 0
        ' gives False.
        ExpiryProduct = SingleInteger("SELECT ISNULL(ExpiryDate,0) From Master_Product Where ID='" & Val(LID.Text) & "'", False) <> 0
        If Me.AccessibleDescription = "SELECT" Or Me.AccessibleDescription = "EDIT" Then
            LOADQUERY()
        End If
    End Sub

    Private Sub MASTER_BATCH_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            ' An option value of 1 shows the change-barcode button. Margin options that cannot be
            ' read keep their previous values because the exception is swallowed.
            If Val(MAINFORM.GENERAL_OPTIONS_1("ALLOW_CHANGE_BATCH_BARCODE")) = 1 Then BTN_ChangeBarcode.Visible = True
            Try
                BATCH_SALES_MARGIN_CALCULATE = MAINFORM.GENERAL_OPTIONS_1("BATCH_SALES_MARGIN_CALCULATE")
                BATCH_SALES_MARGIN_CALCULATE2 = MAINFORM.GENERAL_OPTIONS_2("BATCH_SALES_MARGIN_CALCULATE")

            Catch ex As Exception

            End Try

        Catch ex As Exception

        End Try

    End Sub

    Private Sub SEARCHDIALOG_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' FirstOpenCheck keeps this purchase-grid setup to the first Shown event.
        If FirstOpenCheck = 0 Then
            If GridName = "MASTERBATCH_PURCHASE" Then
                Me.Width = 850
                'REPAIR BATCHNO COLUMN WIDHT
                BatchNo.Width = 100
                BatchNo.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                BatchNo.ReadOnly = False
                ' A scanned barcode turns NEW into SELECT, so the code searches for an existing
                ' batch before creating one. This has to happen before SHOWNINFO, which branches
                ' on AccessibleDescription.
                If Me.AccessibleDescription = "NEW" Then
                    If BARCODESTRING <> "" Then
                        ALTERNATE_BARCODE = BARCODESTRING
                    End If
                    If ALTERNATE_BARCODE <> "" Then
                        Me.AccessibleDescription = "SELECT"
                    End If
                End If
                'REPAIR GRID
            End If

            FirstOpenCheck = 1
        End If
        Me.BringToFront()


        Template()
        SHOWNINFO()
        LTop.Text = 50
        LTop.Tag = " AND ID BETWEEN 0 AND 50 "
        BTN_INFO.Text = Me.AccessibleDescription
        ' STOPENTER is the default marker. NEWBATCHNO turns it to "a" when the user accepts an
        ' auto batch for an alternate barcode.
        Me.AccessibleDefaultActionDescription = "STOPENTER"
        If Cancel_Stop_Enter Then : Me.AccessibleDefaultActionDescription = "" : End If


        ' In textiles mode, the size, jump, profit and create columns appear only when creating a
        ' batch.
        If MAINFORM.GENERAL_OPTIONS_1("TEXTILES") = 1 Then
            If Me.AccessibleDescription = "NEW" Then
                BFSIZE.Visible = True
                BLSIZE.Visible = True
                BJUMP.Visible = True
                BPROFIT.Visible = True
                BSCREATE.Visible = True
            End If
        End If
    End Sub

    Public Sub NEWBATCHNO(I As Integer)
        Try
            ' A null value here would make the ToLower call in the auto-batch test throw.
            If Me.AccessibleDefaultActionDescription Is Nothing Then Me.AccessibleDefaultActionDescription = ""
        Catch ex As Exception
        End Try
        If ALTERNATE_BARCODE <> "" Then
            If MAINFORM.GENERAL_OPTIONS_1("ALTERNATEBARCODE") = 1 Then
                Dim DR As DialogResult
                ' If the user accepts, the row copies the alternate barcode, plus the package and
                ' description of any existing batch whose BatchNo equals that barcode.
                DR = MsgBox("Can assign auto batch for " & ALTERNATE_BARCODE & "?", vbYesNo)
                If DR = DialogResult.Yes Then
                    Me.AccessibleDefaultActionDescription = "a"
                    Me.DGV.Rows(I).Cells("Alternatebarcode").Value = ALTERNATE_BARCODE
                    Me.DGV.Rows(I).Cells("BPackage").Value = SingleString("Select Package from Master_Batchlist Where Batchno='" & Replace(ALTERNATE_BARCODE, "'", "''") & "'")
                    Me.DGV.Rows(I).Cells("BDescription").Value = SingleString("Select BDescription from Master_Batchlist Where Batchno='" & Replace(ALTERNATE_BARCODE, "'", "''") & "'")
                End If

            End If

        End If
        ' Auto numbering runs when the product has autoBATCH=1, when the "a" marker is set, or
        ' when Autobatch_Assign is True. Otherwise the cell takes the form's
        ' AccessibleDefaultActionDescription value.
        If SingleString("SELECT count(*) FROM Master_Product WHERE autoBATCH=1 AND ID=" & Val(LID.Text)) <> 0 Or Me.AccessibleDefaultActionDescription.ToLower = "a" Or Autobatch_Assign = True Then
            Dim BPREFIX As String = SingleString("SELECT BatchPrefix FROM Master_Product WHERE ID=" & Val(LID.Text))

            ' When manual barcodes are enabled, the MANUALBARCODE setting's second value replaces
            ' the product prefix. The literal "number" selects pure numeric numbering.
            If MAINFORM.GENERAL_OPTIONS_1("MANUALBARCODE") = 1 Then
                Dim X As String = MAINFORM.GENERAL_OPTIONS_2("MANUALBARCODE")
                If X <> "" Then BPREFIX = X

            End If
            If BPREFIX = "number" Then
                BPREFIX = "number"
            ElseIf BPREFIX.Replace(" ", "") = "" Then
                BPREFIX = ""
            Else
                BPREFIX = BPREFIX & ""
            End If
            Dim NEWNUMBER As String = ""
            If BPREFIX = "number" Then

                ' If the settings cannot be read, the range defaults to 1000–99999. Equal bounds
                ' are widened by 1000.
                Dim BMN As Integer = 1000, BMX As Integer = 99999
                BatchNo.ReadOnly = True 'THIS FEATURE WORKING IN LIVE
                Do
                    Try

                        BMN = MAINFORM.GENERAL_OPTIONS_3("MANUALBARCODE")
                        BMX = MAINFORM.GENERAL_OPTIONS_4("MANUALBARCODE")
                    Catch ex As Exception
                    End Try
                    If BMN = BMX Then BMX = BMX + 1000
                    Try
                        Dim MYSQL, MYSQL_1 As String
                        MYSQL = ""
                        MYSQL_1 = ""
                        ' The query takes the largest numeric batch number or alternate barcode
                        ' inside the range and adds 1. An empty range yields BMN+1, for example
                        ' 1001.
                        MYSQL = " Select ISNULL(MAX(BatchNo), " & BMN & ") FROM ("
                        MYSQL = MYSQL & " SELECT CAST(dbo.removechar(BatchNo) AS DECIMAL(18,0)) AS BatchNo    FROM Master_BatchList    WHERE ISNUMERIC((BatchNo)) = 1"
                        MYSQL = MYSQL & " UNION ALL"
                        MYSQL = MYSQL & " SELECT CAST(dbo.removechar(AlternateBarCode) AS DECIMAL(18,0))   FROM Master_BatchList     WHERE AlternateBarCode <> '' AND ISNUMERIC((AlternateBarCode)) = 1"
                        MYSQL = MYSQL & " ) K WHERE CAST(BatchNo AS BIGINT) Between " & BMN & " And  " & BMX
                        NEWNUMBER = SingleInteger(MYSQL, False) + 1

                        ' A full range moves both bounds up by 100, in the database and in memory,
                        ' and loops again. For example, with 1000–1100 and 1100 already used, the
                        ' result 1101 moves the range to 1100–1200, and the next query again gives
                        ' 1101, which ends the loop.
                        If (Val(NEWNUMBER) - 1 = BMX) Then
                            Cmd_Execute("update General_Settings set Value3='" & BMN + 100 & "',Value4='" & BMX + 100 & "' WHERE  Description ='MANUALBARCODE'")
                            MAINFORM.GENERAL_OPTIONS_3("MANUALBARCODE") = BMN + 100
                            MAINFORM.GENERAL_OPTIONS_4("MANUALBARCODE") = BMX + 100
                        Else
                            Exit Do
                        End If
                    Catch ex As Exception
                        ' On a query failure the loop ends and NEWNUMBER keeps whatever value it
                        ' last had.
                        Exit Do
                    End Try
                Loop
                BPREFIX = ""
            Else

                ' Dashes are removed, matches must start with the prefix, and the prefix is
                ' stripped before the largest number is taken. For example, "AB-0012" gives 12, so
                ' the result is 13. With no match the result is 1.
                NEWNUMBER = SingleString("SELECT " &
                                         "ISNULL((SELECT MAX(CONVERT(BIGINT,REPLACE(REPLACE(BATCHNO,'-',''),'" & Replace(BPREFIX, "'", "''") & "',''))) " &
                                         "FROM Master_BatchList WHERE ISNUMERIC (REPLACE(REPLACE(BATCHNO,'-',''),'" & Replace(BPREFIX, "'", "''") & "','') )=1 AND " &
                                         "REPLACE(BATCHNO,'-','') LIKE '" & Replace(BPREFIX, "'", "''") & "%')  ,0)+1")

            End If
            ' Short numbers are zero-padded to four digits, so 13 becomes "0013" and the batch
            ' becomes "AB0013".
            If MAINFORM.GENERAL_OPTIONS_1("MANUALBARCODE") = 1 Then
                If NEWNUMBER.Length = 1 Then
                    NEWNUMBER = "000" & NEWNUMBER
                ElseIf NEWNUMBER.Length = 2 Then
                    NEWNUMBER = "00" & NEWNUMBER
                ElseIf NEWNUMBER.Length = 3 Then
                    NEWNUMBER = "0" & NEWNUMBER
                End If
            End If
            Dim NEW_BATCH_NUMBER As String = BPREFIX & NEWNUMBER
            Me.DGV.Rows(I).Cells("BatchNo").Value = NEW_BATCH_NUMBER
        Else
            Me.DGV.Rows(I).Cells("BatchNo").Value = Me.AccessibleDefaultActionDescription

        End If
        Try
            ' The unit is the name of the highest unit ID among the product's BASE price-list
            ' rows. A failed lookup leaves the cell as it was.
            Me.DGV.Rows(I).Cells(Unit.Name).Value = SingleString("Select Name from Master_Unit Where ID=(Select Max(Unit) from Master_Pricelist where Productname=" & Val(LID.Text) & " and Type='BASE')") 'THİS LİNE NO AFFECTED IF WİLL BE EXCEPTİON
        Catch ex As Exception

        End Try
        Me.DGV.Rows(I).Cells("BSCREATE").Value = "CREATE"
        If MAINFORM.GENERAL_OPTIONS_1("TEXTILES") = 1 Then
        End If
        Try
            ' The purchase tax keeps the account ID in Tag and shows the account name as Value.
            ' Products with InclRate=1 copy both to the sales tax.
            Me.DGV.Rows(I).Cells(BPTax.Name).Tag = SingleInteger("Select Tax from master_product where Id='" & Val(LID.Text) & "'", False)
            Me.DGV.Rows(I).Cells(BPTax.Name).Value = SingleString("Select name from master_account where id='" & Me.DGV.Rows(I).Cells("BPTAX").Tag & "'")
            If SingleInteger("Select InclRate from master_product where Id='" & Val(LID.Text) & "'", False) = 1 Then
                Me.DGV.Rows(I).Cells(BSTax.Name).Tag = Me.DGV.Rows(I).Cells(BPTax.Name).Tag
                Me.DGV.Rows(I).Cells(BSTax.Name).Value = Me.DGV.Rows(I).Cells(BPTax.Name).Value
            End If
            ' Expense, margin and margin1 rates come from the parent product, looked up by name.
            ' Any failure in this block skips the remaining defaults.
            Dim PARENTNAME As String = SingleString("Select parent from master_product where id='" & Val(LID.Text) & "'")
            'CHECK IF ADDBATCH TO NOT PARENT
            Me.DGV.Rows(I).Cells(ExpenseRate.Name).Value = SingleDecimal("Select Expenserate from master_product where Name='" & Replace(PARENTNAME, "'", "''") & "'")
            Me.DGV.Rows(I).Cells(Margin.Name).Value = SingleDecimal("Select marginrate from master_product where Name='" & Replace(PARENTNAME, "'", "''") & "'")
            Me.DGV.Rows(I).Cells(S1Margin.Name).Value = SingleDecimal("Select margin1 from master_product where Name='" & Replace(PARENTNAME, "'", "''") & "'")
        Catch ex As Exception

        End Try

    End Sub
End Class
