''' <summary>
''' Lets the user split a receipt across an account's open bills and hands the split back to the
''' caller, so AccId and TVNo must be set before the form loads. Load fills the grid with each
''' voucher's outstanding balance for AccId, plus payments already recorded against TVNo. Each row
''' is labelled from Purchase_Header. cal keeps Balance equal to Amount minus Receipt and refreshes
''' the three totals after load, after each edit and after the lr prompt. OK packs the result into
''' Query and Value.
''' </summary>
Public Class frmBillClear
    Public Query As String = ""
    Public Id As Integer = 0
    Public AccId As Integer = 0
    Public Mode As String = ""
    Public Value As Decimal = 0
    Public TVNo As String = ""
    Private Sub frmBillClear_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim Dt As New DataTable

        ' ID 0 marks open bills and ID 1000 marks earlier payments against TVNo. A payment is only
        ' listed when its voucher's total balance for this account is zero. Rows are sorted by the
        ' real date, not the text one.
        Dt = Get_Datatable("Select ID,VNo,VDate,Balance from (  Select ID,VNo,TDate as Date,Convert(nvarchar(20),Date,103) as VDate,Balance from (SELECT 0 as ID,VNo,Convert(nvarchar(20),Min(Date),3) as Date,Min(Date) as  TDate,Sum(Balance) as Balance  " & _
                "FROM Balancevoucher Where Account=" & AccId & " Group By VNo )T " & _
                "  Union All   " & _
                "select 1000 as ID,VNo,Date as Date,Convert(nvarchar(20),Date,103) as Date,Cash as Amount from BalPaidvoucher where refvno='" & TVNo.Replace("'", "''") & "' AND VNO NOT IN (Select VNo FROM Balancevoucher Where Account=" & AccId & " group by vno Having sum(Balance)<>0  )" & _
                "   )K Order By Date")
        For i As Integer = 0 To Dt.Rows.Count - 1
            DG.Rows.Add()
            ' The lookup returns Remarks5, a tilde, then reference details. The part before the
            ' tilde becomes the bill type and the part after becomes the particulars.
            Dim stVch As String = SingleString("SELECT Remarks5+'~'+'V:'+RefVNo +',Dt:'+convert(nvarchar(20),refDate,3)+' '+Message   FROM Purchase_Header WHERE VNO='" & Dt.Rows(i)("Vno").ToString().Replace("'", "''") & "'")

            Dim stVchNo As String = ""
            Dim stPart As String = ""
            ' With no header row or no tilde, the split fails and both cells stay blank.
            Try
                stVchNo = stVch.Split("~"c)(0)
                stPart = stVch.Split("~"c)(1)
            Catch ex As Exception

            End Try
            DG.Rows(i).Cells(VNo.Name).Value = Dt.Rows(i)("VNo")
            DG.Rows(i).Cells(BillType.Name).Value = stVchNo
            DG.Rows(i).Cells(Particular.Name).Value = stPart
            DG.Rows(i).Cells(CHKDate.Name).Value = Dt.Rows(i)("VDate")
            DG.Rows(i).Cells(Amount.Name).Value = Dt.Rows(i)("Balance")
            ' Earlier payments show their whole cash as already received, leaving no balance.
            If Val(Dt.Rows(i)("ID")) = 1000 Then
                DG.Rows(i).Cells(Receipt.Name).Value = Dt.Rows(i)("Balance")
                DG.Rows(i).Cells(Balance.Name).Value = 0

            Else
                DG.Rows(i).Cells(Receipt.Name).Value = 0
                DG.Rows(i).Cells(Balance.Name).Value = Dt.Rows(i)("Balance")
            End If
        Next
        cal()
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Query = ""
        Value = 0
        For i As Integer = 0 To DG.Rows.Count - 1
            If Val(DG.Rows(i).Cells(Receipt.Name).Value) <> 0 Then
                ' Receipts of 500 on V1 and 250 on V2 give Query "V1@500,V2@250" and Value 750.
                Query &= DG.Rows(i).Cells(VNo.Name).Value & "@" & Val(DG.Rows(i).Cells(Receipt.Name).Value)
                Value += Val(DG.Rows(i).Cells(Receipt.Name).Value)
                Query += ","
            End If
        Next
        If Query <> "" Then
            ' Drops the trailing comma.
            Query = Query.Substring(0, Query.Length - 1)
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
    Public Sub cal()
        Try
            lt.Text = 0
            lr.Text = 0
            lb.Text = 0

            For i As Integer = 0 To DG.Rows.Count - 1
                ' Val turns blank or non-numeric cells into 0.
                DG.Rows(i).Cells(Balance.Name).Value = Val(DG.Rows(i).Cells(Amount.Name).Value) - Val(DG.Rows(i).Cells(Receipt.Name).Value)
                lt.Text = Val(lt.Text) + Val(DG.Rows(i).Cells(Amount.Name).Value)
                lr.Text = Val(lr.Text) + Val(DG.Rows(i).Cells(Receipt.Name).Value)
                lb.Text = Val(lb.Text) + Val(DG.Rows(i).Cells(Balance.Name).Value)
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub DG_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellEndEdit
        cal()
        ' A receipt larger than the bill's amount is cleared to zero instead of being kept.
        If Val(DG.Rows(e.RowIndex).Cells(Balance.Name).Value) < 0 Then
            DG.Rows(e.RowIndex).Cells(Receipt.Name).Value = 0
            cal()
        End If
    End Sub

    Private Sub lr_Click(sender As Object, e As EventArgs) Handles lr.Click
        Try
            ' The entered sum fills rows from the top. For example, 700 over amounts 500 and 400
            ' gives receipts of 500 and 200. Rows after the stopping row keep their earlier
            ' receipts.
            Dim Value As Decimal = Cus_Msg_Box("Enter Value", "Value", True, "0", "OK")
            For i As Integer = 0 To DG.Rows.Count - 1
                If Val(Val(DG.Rows(i).Cells(Amount.Name).Value)) >= Value Then
                    DG.Rows(i).Cells(Receipt.Name).Value = Value
                    Exit For
                Else
                    DG.Rows(i).Cells(Receipt.Name).Value = Val(DG.Rows(i).Cells(Amount.Name).Value)
                    Value -= Val(DG.Rows(i).Cells(Amount.Name).Value)

                End If
            Next
        Catch ex As Exception

        End Try
        cal()
    End Sub
End Class
