''' <summary>
''' Lets the user pick a bill for an account and mode to adjust a return against. On load it reads
''' the return's invoice value and referenced voucher from the header table named by PARTICULAR,
''' then fills the grid with that one voucher or, with no reference, every voucher whose balance is
''' nonzero. MODES, PARTICULAR, Tag (the account), TVNo and TBILLAMOUNT must be set before the form
''' loads, because Load reads them. OK, or S in the grid, accepts only when the chosen row's balance
''' covers the bill amount less the return's invoice value; otherwise the result is Cancel.
''' </summary>
Public Class MASTER_RETURNADJUSTMENTS
    Public Const WM_LBLKeyDown = &HA1
    Public Const HTCaption = &H2

    Public MODES As String = ""
    Public PARTICULAR As String = ""
    ''' <summary>
    ''' The return's invoice value, set in Load and used by the title text and the OK check.
    ''' </summary>
    Dim O_B_Amount As Decimal = 0
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Try
            ' For example, a bill amount of 500 with a return value of 200 needs a balance of at
            ' least 300, so a row with 250 gives Cancel.
            If Val(PGrid.CurrentRow.Cells(Balance.Name).Value) < Val(TBILLAMOUNT.Text) - Val(O_B_Amount) Then
                MsgBox("Invalid Bill Selection,BillValue Less Then Bill Balance")
                Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
                Exit Sub
            End If
        Catch ex As Exception
            ' No current row (an empty list) means no bill is chosen, so the result is Cancel.
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Exit Sub
        End Try

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Btn_updatetemplate_Click(sender As System.Object, e As System.EventArgs) Handles Btn_updatetemplate.Click

    End Sub
    Private Sub TITLELabel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TITLELabel.MouseDown
        If e.Button = MouseButtons.Left Then
            ' Releasing capture and passing a caption hit to the default window procedure lets
            ' dragging the label move the window.
            Me.TITLELabel.Capture = False
            Dim msg As Message = Message.Create(Me.Handle, WM_LBLKeyDown, New IntPtr(HTCaption), IntPtr.Zero)
            Me.DefWndProc(msg)
        End If
    End Sub
    Private Sub MASTER_RETURNADJUSTMENTS_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim Cnt As Integer
            Dim RefVNo As String = ""
            ' Doubling quotes keeps the voucher number inside the SQL literal.
            O_B_Amount = General_Class.SingleDecimal("Select Invoicevalue from " & PARTICULAR & "Return_Header Where VNo='" & Replace(TVNo.Text, "'", "''") & "'")
            RefVNo = General_Class.SingleString("Select TowardsVNo from " & PARTICULAR & "Return_Header Where VNo='" & Replace(TVNo.Text, "'", "''") & "'")
            Dim dt As New DataTable
            ' With a return value of 200 and a bill of 500, the title reads BILL ADJUST
            ' (200-500=-300).
            Me.TITLELabel.Text = "BILL ADJUST (" & Val(O_B_Amount) & "-" & Me.TBILLAMOUNT.Text & "=" & O_B_Amount - Val(Me.TBILLAMOUNT.Text) & ")"
            ' A referenced voucher is listed even when its balance is zero; without one,
            ' zero-balance vouchers are filtered out.
            If RefVNo <> "" Then
                dt = General_Class.Get_Datatable("Select VNo,Max(InvoiceValue) as Inv,Convert(Decimal(15,2),Sum(Balance)) As Balance FROM Balancevoucher bv where VNo='" & Replace(RefVNo, "'", "''") & "' And account='" & Val(Me.Tag) & "' AND Mode='" & Replace(MODES, "'", "''") & "' Group by Mode,Account,VNo Order By Min(Date),VNo")
            Else
                dt = General_Class.Get_Datatable("Select VNo,Max(InvoiceValue) as Inv,Convert(Decimal(15,2),Sum(Balance)) As Balance FROM Balancevoucher bv where account='" & Val(Me.Tag) & "' AND Mode='" & Replace(MODES, "'", "''") & "' Group by Mode,Account,VNo Having Sum(Balance)<>0 Order By Min(Date),VNo")
            End If

            ' Rows are addressed by Cnt, which assumes the grid starts empty.
            For Cnt = 0 To dt.Rows.Count - 1
                PGrid.Rows.Add()
                PGrid.Rows(Cnt).Cells(VNo.Name).Value = dt.Rows(Cnt)(0)
                PGrid.Rows(Cnt).Cells(Balance.Name).Value = dt.Rows(Cnt)("Balance")
                PGrid.Rows(Cnt).Cells(Mode.Name).Value = MODES
                PGrid.Rows(Cnt).Cells(Particulars.Name).Value = PARTICULAR
                PGrid.Rows(Cnt).Cells(Amount.Name).Value = Val(dt.Rows(Cnt)("InV"))
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub PGrid_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles PGrid.CellEnter
        Try

        Catch ex As Exception

        End Try
    End Sub

    Private Sub PGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles PGrid.KeyDown
        ' S works as a shortcut for OK, with the same balance check.
        If e.KeyCode = Keys.S Then
            OK_Button_Click(sender, e)
        End If
    End Sub
End Class
