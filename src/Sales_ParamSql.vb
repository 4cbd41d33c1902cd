Imports System.Data.SqlClient

''' <summary>
''' Parameterised SQL for the sales screens' own new statements: the values go as @P0, @P1 …
''' on the program's connection string (the same one General_Class opens).
''' </summary>
Module Sales_ParamSql

    Private Function NewCommand(ByVal Con As SqlConnection, ByVal Qry As String, ByVal Values() As Object) As SqlCommand
        Dim Cmd As New SqlCommand(Qry, Con)
        For i As Integer = 0 To Values.Length - 1
            Cmd.Parameters.AddWithValue("@P" & i, If(Values(i), DBNull.Value))
        Next
        Return Cmd
    End Function

    Public Function SalesParam_Execute(ByVal Qry As String, ParamArray Values() As Object) As Boolean
        Try
            Using Con As New SqlConnection(My.Settings.ConnectionString)
                Con.Open()
                Using Cmd As SqlCommand = NewCommand(Con, Qry, Values)
                    Cmd.ExecuteNonQuery()
                End Using
            End Using
            Return True
        Catch ex As Exception
            General_Class.Error_Update(ex.Message + Qry)
            Return False
        End Try
    End Function

    Public Function SalesParam_Datatable(ByVal Qry As String, ParamArray Values() As Object) As DataTable
        Dim Dt As New DataTable
        Try
            Using Con As New SqlConnection(My.Settings.ConnectionString)
                Con.Open()
                Using Cmd As SqlCommand = NewCommand(Con, Qry, Values)
                    Using Da As New SqlDataAdapter(Cmd)
                        Da.Fill(Dt)
                    End Using
                End Using
            End Using
        Catch ex As Exception
            General_Class.Error_Update(ex.Message + Qry)
        End Try
        Return Dt
    End Function

    Public Function SalesParam_Scalar(ByVal Qry As String, ParamArray Values() As Object) As Object
        Dim Dt As DataTable = SalesParam_Datatable(Qry, Values)
        If Dt.Rows.Count = 0 OrElse IsDBNull(Dt.Rows(0)(0)) Then Return Nothing
        Return Dt.Rows(0)(0)
    End Function

    ''' <summary>Asks the admin password (PASSWORDFORM) and checks it against an ADMIN user.</summary>
    Public Function Sales_Adminpassword() As Boolean
        If My.Forms.PASSWORDFORM.ShowDialog() <> DialogResult.OK Then Return False
        If Val(SalesParam_Scalar("Select Count(*) From Master_User Where UserType='ADMIN' And Password=@P0", My.Forms.PASSWORDFORM.TextBox1.Text)) = 0 Then
            MsgBox("Wrong Password!")
            Return False
        End If
        Return True
    End Function

    ''' <summary>Deletes a voucher: its body, header and net charges rows.</summary>
    Public Function Sales_DeleteVoucher(ByVal Table As String, ByVal VNo As String) As Boolean
        Dim T As Boolean = SalesParam_Execute("Delete From " & Table & "_Body Where VNo=@P0", VNo)
        T = SalesParam_Execute("Delete From " & Table & "_Header Where VNo=@P0", VNo) And T
        SalesParam_Execute("Delete From Netcharges_Body Where VNo=@P0", VNo)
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
