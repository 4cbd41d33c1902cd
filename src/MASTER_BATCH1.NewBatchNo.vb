Imports DevExpress.XtraEditors
Imports System.Drawing.Printing
Imports System.ComponentModel
Partial Public Class MASTER_BATCH1
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub NEWBATCHNO(ByVal I As Integer)
        Try
            ' Makes the flag non-Nothing so that the ToLower call in the auto-batch test below
            ' cannot fail.
            If Me.AccessibleDefaultActionDescription Is Nothing Then
                Me.AccessibleDefaultActionDescription = ""
            End If
        Catch ex As Exception

        End Try
        If ALTERNATE_BARCODE <> "" Then
            If MAINFORM.GENERAL_OPTIONS_1.Item("ALTERNATEBARCODE") = 1 Then
                ' A Yes answer marks the flag "a" and copies package and description from the
                ' existing batch whose number equals the alternate barcode.
                Dim IGNORE_PRODUCT_MSG = MsgBox("Can assign auto batch for " & ALTERNATE_BARCODE & "?", MsgBoxStyle.YesNo)
                If IGNORE_PRODUCT_MSG = vbYes Then
                    Me.AccessibleDefaultActionDescription = "a"
                    DGV.Rows(I).Cells("Alternatebarcode").Value = ALTERNATE_BARCODE
                    DGV.Rows(I).Cells("BPackage").Value = SingleString("Select Package from Master_Batchlist Where Batchno='" & ALTERNATE_BARCODE.Replace("'", "''") & "'")
                    DGV.Rows(I).Cells("BDescription").Value = SingleString("Select BDescription from Master_Batchlist Where Batchno='" & ALTERNATE_BARCODE.Replace("'", "''") & "'")
                End If
            End If
        End If
        ' Auto numbering applies when the product has autoBATCH=1, when the flag is "a", or when
        ' Autobatch_Assign is set.
        If (SingleString("SELECT count(*) FROM Master_Product WHERE autoBATCH=1 AND ID=" & Val(LID.Text)) <> 0) Or Me.AccessibleDefaultActionDescription.ToLower = "a" Or Autobatch_Assign Then
            Dim PREFIX As String = SingleString("SELECT BatchPrefix FROM Master_Product WHERE ID=" & Val(LID.Text))
            ' When the manual barcode option is on, a non-empty prefix from GENERAL_OPTIONS_2
            ' replaces the product's own prefix.
            If MAINFORM.GENERAL_OPTIONS_1.Item("MANUALBARCODE") = 1 Then
                Dim GET_PREFIX As String = MAINFORM.GENERAL_OPTIONS_2.Item("MANUALBARCODE")
                If GET_PREFIX <> "" Then PREFIX = GET_PREFIX
            End If
            ' The prefix "number" selects range numbering, and a prefix made only of spaces
            ' becomes empty.
            If PREFIX = "number" Then
                PREFIX = "number"
            ElseIf PREFIX.Replace(" ", "") = "" Then
                PREFIX = ""
            Else
                PREFIX = PREFIX & ""
            End If
            Dim NEXTBATCH As String = ""
            If PREFIX = "number" Then
                ' These defaults stay in use if reading the range bounds from the options fails.
                Dim ST_NUM As Integer = 1000
                Dim END_NUM As Integer = 99999
                Do
                    Try
                        ST_NUM = MAINFORM.GENERAL_OPTIONS_3.Item("MANUALBARCODE")
                        END_NUM = MAINFORM.GENERAL_OPTIONS_4.Item("MANUALBARCODE")
                    Catch ex As Exception
                    End Try
                    ' Equal bounds are widened, so 5000 and 5000 become 5000 to 6000.
                    If ST_NUM = END_NUM Then END_NUM += 1000
                    Try
                        ' Pools numeric batch numbers and alternate barcodes without dots or "a",
                        ' limits their length to the lengths of the bounds, and takes the maximum
                        ' that falls inside the range.
                        Dim sSQL = "Select MAX(BatchNo) from ("
                        sSQL += " SELECT (CASE WHEN ISNUMERIC(REPLACE(BatchNO,'',' '))=1 THEN REPLACE(BatchNO,'',' ') ELSE 0 END) as BatchNo FROM "
                        sSQL += " ( "
                        sSQL += " Select BatchNo from Master_BatchList Where IsNull(BatchNo ,'')<>'' And IsNumeric(BatchNo )=1 And Len(BatchNo) Between LEN(" & ST_NUM & ") And Len(" & END_NUM & ") And BatchNo Not In ('.','a') And BatchNo Not Like '%.%' And BatchNo Not Like '%a%' "
                        sSQL += " Union All "
                        sSQL += " Select AlternateBarCode from Master_BatchList Where IsNull(AlternateBarcode ,'')<>'' And IsNumeric(AlternateBarcode )=1 And Len(AlternateBarcode) Between LEN(" & ST_NUM & ") And Len(" & END_NUM & ") And AlternateBarcode Not In ('.','a') And AlternateBarcode Not Like '%.%' And AlternateBarcode Not Like '%a%' "
                        sSQL += " )T)K "
                        sSQL += " Where Convert(Decimal,BatchNo) Between " & ST_NUM & " And  " & END_NUM
                        ' Never goes below ST_NUM. With range 1000 to 2000 and a maximum of 1500,
                        ' the result is 1501.
                        NEXTBATCH = Math.Max(SingleInteger(sSQL, False) + 1, ST_NUM)
                        ' A full range is shifted up by 100 in General_Settings and in memory, and
                        ' then retried with the new bounds. For example, 1000 to 2000 becomes 1100
                        ' to 2100.
                        If Val(NEXTBATCH) - 1 = END_NUM Then
                            Cmd_Execute("update General_Settings set Value3='" & ST_NUM + 100 & "',Value4='" & END_NUM + 100 & "' WHERE  Description ='MANUALBARCODE'")
                            MAINFORM.GENERAL_OPTIONS_3.Item("MANUALBARCODE") = ST_NUM + 100
                            MAINFORM.GENERAL_OPTIONS_4.Item("MANUALBARCODE") = END_NUM + 100
                            Continue Do
                        End If
                    Catch str_ex As Exception

                    End Try
                    ' Reached after success or after an exception, so a failed query leaves
                    ' NEXTBATCH empty.
                    Exit Do
                Loop
                ' Clears the prefix so the range number stands alone.
                PREFIX = ""
            Else
                ' Strips hyphens and the prefix, takes the highest numeric remainder and adds 1.
                ' With prefix "B", batch "B-0007" gives 7, so the result is 8.
                NEXTBATCH = SingleString("SELECT ISNULL((SELECT MAX(CONVERT(BIGINT,REPLACE(REPLACE(BATCHNO,'-',''),'" & PREFIX.Replace("'", "''") & "',''))) FROM Master_BatchList WHERE ISNUMERIC (REPLACE(REPLACE(BATCHNO,'-',''),'" & PREFIX.Replace("'", "''") & "','') )=1 AND REPLACE(BATCHNO,'-','') LIKE '" & PREFIX.Replace("'", "''") & "%')  ,0)+1")
            End If
            If MAINFORM.GENERAL_OPTIONS_1.Item("MANUALBARCODE") = 1 Then
                ' Pads short numbers to four digits, so "8" becomes "0008".
                If NEXTBATCH.Length = 1 Then
                    NEXTBATCH = "000" & NEXTBATCH
                ElseIf NEXTBATCH.Length = 2 Then
                    NEXTBATCH = "00" & NEXTBATCH
                ElseIf NEXTBATCH.Length = 3 Then
                    NEXTBATCH = "0" & NEXTBATCH
                End If
            End If
            Dim NewBatch As String = PREFIX & NEXTBATCH
            DGV.Rows(I).Cells("BatchNo").Value = NewBatch
        Else
            ' Without auto numbering, the flag's text becomes the batch number.
            DGV.Rows(I).Cells("BatchNo").Value = Me.AccessibleDefaultActionDescription
        End If
        DGV.Rows(I).Cells("BSCREATE").Value = "CREATE"
        If MAINFORM.GENERAL_OPTIONS_1.Item("TEXTILES") = 1 Then

        End If
        Try
            ' The purchase tax account ID goes in the Tag and its name in the Value. For
            ' tax-inclusive products, both are copied to the sales tax cell, and the margin is
            ' read from that account. Any errors are ignored.
            DGV.Rows(I).Cells(BPTax.Name).Tag = SingleInteger("Select Tax from master_product where Id='" & Val(LID.Text) & "'", False)
            DGV.Rows(I).Cells(BPTax.Name).Value = SingleString("Select name from master_account where id='" & DGV.Rows(I).Cells("BPTAX").Tag & "'")
            If SingleInteger("Select InclRate from master_product where Id='" & Val(LID.Text) & "'", False) = 1 Then
                DGV.Rows(I).Cells(BSTax.Name).Tag = DGV.Rows(I).Cells(BPTax.Name).Tag
                DGV.Rows(I).Cells(BSTax.Name).Value = DGV.Rows(I).Cells(BPTax.Name).Value
            End If
            DGV.Rows(I).Cells(Margin.Name).Value = SingleDecimal("Select Margin from master_account where id='" & DGV.Rows(I).Cells("BPTAX").Tag & "'")
        Catch ex As Exception

        End Try
    End Sub
End Class
