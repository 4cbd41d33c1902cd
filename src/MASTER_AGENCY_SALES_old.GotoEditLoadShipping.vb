' Opens the form either to view an existing invoice or to start a new entry, and loads shipping,
' transport and e-invoice details for one voucher into the form. Goto_Edit picks the path from the
' form's AccessibleName and AccessibleDescription. LoadShipping reads one header row and copies
' its columns into form-level variables and four labels.
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.Utils

Partial Public Class MASTER_AGENCY_SALES_old
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' LoadShipping fills these labels from the header row: LName from the Shipping column, then
    ''' the IRN, acknowledgement number and e-way bill number.
    ''' </summary>
    Private WithEvents EWayBilltxt As System.Windows.Forms.Label
    Private WithEvents AckNotxt As System.Windows.Forms.Label
    Private WithEvents IRNCode As System.Windows.Forms.Label
    Private WithEvents LName As System.Windows.Forms.Label

    ''' <summary>
    ''' "VIEW" in AccessibleName loads the voucher number from AccessibleDescription and shows it
    ''' through ViewDataInfo. Any other value starts a new entry by passing the same sender and
    ''' arguments to BTNNew_Click.
    ''' </summary>
    Sub Goto_Edit(ByVal sender As Object, ByVal e As EventArgs)
        If Me.AccessibleName = "VIEW" Then
            TInvoice.Text = Me.AccessibleDescription
            Mode = "VIEW"
            ViewDataInfo()
        Else
            BTNNew_Click(sender, e)
        End If
    End Sub
    Sub LoadShipping(ByVal V_No As String)
        Dim DT As New DataTable
        Try
            ' Each column is wrapped in IsNull, so the assignments below get an empty string or
            ' '0' instead of DBNull. Single quotes in V_No are doubled to keep the literal intact.
            ' DeliveryBoy is turned into the account name by its ID.
            DT = General_Class.Get_Datatable("SELECT IsNull(SOtherreferrence,'') as SOtherreferrence ,IsNull(IRNCode,'') as IRNCode ,isNull(AckNo,'') as AckNo ,isNull(Ewaybillno,'') as Ewaybillno,IsNull(SName,'') as SName, IsNull(SAddress1,'') as SAddress1, IsNull(SAddress2,'') as SAddress2, IsNull(SCity,'') as SCity, IsNull(SPhone,'')  as SPhone, IsNull(SVehicle,'') as SVehicle, IsNull(SCharges,'0') as SCharges, IsNull(SDeliveryDetails,'') as SDeliveryDetails, IsNull((Select Name from Master_Account Where ID=S.DeliveryBoy),'') as DeliveryBoy,IsNull(SVerify,'') as SVerify,IsNull(Shipping,'') as Shipping,IsNull(Transin,'') as Transin,IsNull(Transporter,'') as  Transporter,IsNull(Distance,'0') as Distance ,IsNull(TransMode,'') as TransMode ,IsNull(VehType,'') as VehType ,IsNull(TransDocNo,'') as TransDocNo ,IsNull(TransDocDate,'') as TransDocDate ,IsNull(EWayBDate,'') as EWayBDate,IsNull(SignedInvoice,'') as SignedInvoice ,IsNull(SignedQR,'') as SignedQR ,IsNull(AckDate,'') as AckDate ,IsNull(SPin,'') as SPin FROM " & TABLE & "_HEADER S Where Vno='" & Replace(V_No, "'", "''") & "'")
            ' With no matching row nothing is assigned and earlier values stay. With several rows,
            ' the last row's values win.
            For i As Integer = 0 To DT.Rows.Count - 1
                SName = DT.Rows(i).Item("SName")
                SAddress1 = DT.Rows(i).Item("SAddress1")
                SAddress2 = DT.Rows(i).Item("SAddress2")
                SCity = DT.Rows(i).Item("SCity")
                SPhone = DT.Rows(i).Item("SPhone")
                SPin = DT.Rows(i).Item("SPin")
                SVehicle = DT.Rows(i).Item("SVehicle")
                SCharges = DT.Rows(i).Item("SCharges")
                SOtherreferrence = DT.Rows(i).Item("SOtherreferrence")
                ' When StopCreditNote is True, only the address, phone, pin, vehicle, charges and
                ' reference fields are refreshed.
                If StopCreditNote = False Then
                    SDeliveryDetails = DT.Rows(i).Item("SDeliveryDetails")
                    LDeliveryBoy_Text = DT.Rows(i).Item("DeliveryBoy")
                    SVerifiedBy = DT.Rows(i).Item("SVerify")
                    LName.Text = DT.Rows(i).Item("Shipping")
                    Transin = DT.Rows(i).Item("Transin")
                    Transporter = DT.Rows(i).Item("Transporter")
                    Distance = DT.Rows(i).Item("Distance")
                    TransMode = DT.Rows(i).Item("TransMode")
                    VehType = DT.Rows(i).Item("VehType")
                    TransDocNo = DT.Rows(i).Item("TransDocNo")
                    TransDocDate = DT.Rows(i).Item("TransDocDate")
                    EWayBDate = DT.Rows(i).Item("EWayBDate")
                    AckDate = DT.Rows(i).Item("AckDate")
                    SignedInvoice = DT.Rows(i).Item("SignedInvoice")
                    SignedQR = DT.Rows(i).Item("SignedQR")
                    IRNCode.Text = DT.Rows(i).Item("IRNCode")
                    AckNotxt.Text = DT.Rows(i).Item("AckNo")
                    EWayBilltxt.Text = DT.Rows(i).Item("Ewaybillno")
                End If
            Next
        Catch ex As Exception
            ' A failure shows its message and ends the load. Fields already assigned keep their
            ' new values.
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
End Class
