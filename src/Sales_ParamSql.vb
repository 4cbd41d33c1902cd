''' <summary>
''' Helpers of the sales screens on General_Class's parameterised SQL (Sql_Execute, Sql_Scalar:
''' values as @P0, @P1 …).
''' </summary>
Module Sales_ParamSql

    ''' <summary>Asks the admin password (PASSWORDFORM) and checks it against an ADMIN user.</summary>
    Public Function Sales_Adminpassword() As Boolean
        If My.Forms.PASSWORDFORM.ShowDialog() <> DialogResult.OK Then Return False
        If Val(Sql_Scalar("Select Count(*) From Master_User Where UserType='ADMIN' And Password=@P0", My.Forms.PASSWORDFORM.TextBox1.Text)) = 0 Then
            MsgBox("Wrong Password!")
            Return False
        End If
        Return True
    End Function

    ''' <summary>Deletes a voucher: its body, header and net charges rows.</summary>
    Public Function Sales_DeleteVoucher(ByVal Table As String, ByVal VNo As String) As Boolean
        Dim T As Boolean = Sql_Execute("Delete From " & Table & "_Body Where VNo=@P0", VNo)
        T = Sql_Execute("Delete From " & Table & "_Header Where VNo=@P0", VNo) And T
        Sql_Execute("Delete From Netcharges_Body Where VNo=@P0", VNo)
        Return T
    End Function

    ''' <summary>
    ''' Bill discount entry (frmdiscount): an amount, or a percent when the value ends with %.
    ''' A code "discount$value" (typed in the barcode box) gives the value directly.
    ''' Returns False when nothing was entered.
    ''' </summary>
    Public Function Sales_BillDiscount(ByVal LDiscount_II As Control, ByVal Code As String) As Boolean
        Dim V As String = ""
        If Code.ToLower.Contains("discount$") Then
            V = Code.Substring(Code.ToLower.IndexOf("discount$") + 9).Trim
        Else
            Dim DISCOUNT As New frmdiscount
            DISCOUNT.TDiscountReason.Text = "Enter Bill Discount (Ctrl: %)"
            DISCOUNT.Nametxt.Text = If(LDiscount_II.AccessibleName = "%", Val(LDiscount_II.Tag) & "%", Val(LDiscount_II.Text).ToString)
            DISCOUNT.PReason.Visible = False
            If DISCOUNT.ShowDialog <> DialogResult.OK Then Return False
            V = DISCOUNT.Nametxt.Text.Trim
        End If
        If V.EndsWith("%") Then
            LDiscount_II.AccessibleName = "%"
            LDiscount_II.Tag = Val(V)
        Else
            LDiscount_II.AccessibleName = ""
            LDiscount_II.Tag = 0
            LDiscount_II.Text = Val(V)
        End If
        Return True
    End Function
End Module
