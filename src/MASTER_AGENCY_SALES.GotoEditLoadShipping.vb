' Fills a sales form in view or new-entry mode and loads a voucher's shipping, transport and
' e-invoice details from its header table into form fields and labels. Goto_Edit picks the mode
' from the form's AccessibleName. In view mode it copies AccessibleDescription into TInvoice and
' sets Mode before calling ViewDataInfo. LoadShipping reads header rows by voucher number, and
' StopCreditNote decides whether the delivery, transport and e-invoice columns are copied too.
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices.Marshal
Partial Public Class MASTER_AGENCY_SALES
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' LoadShipping fills these labels from the Ewaybillno, AckNo, IRNCode and Shipping columns;
    ''' TInvoice is public and is set by Goto_Edit in view mode.
    ''' </summary>
    Private WithEvents EWayBilltxt As System.Windows.Forms.Label
    Private WithEvents AckNotxt As System.Windows.Forms.Label
    Private WithEvents IRNCode As System.Windows.Forms.Label
    Private WithEvents LName As System.Windows.Forms.Label
    Public WithEvents TInvoice As System.Windows.Forms.Label

    Public Sub Goto_Edit(sender As Object, e As EventArgs)
        ' Any AccessibleName other than exactly "VIEW" falls through to the New button's handler.
        If Me.AccessibleName = "VIEW" Then
            TInvoice.Text = Me.AccessibleDescription
            Mode = "VIEW"
            ViewDataInfo()
            Exit Sub
        End If
        BTNNew_Click(sender, e)
    End Sub

    Function SECRETCODE(ByVal D As String) As String
        Try
            ' Each digit becomes a letter (0 to o, 1 to a, up to 9 to i) and other characters pass
            ' through unchanged, so "120" gives "abo".
            Dim s As String = D.ToString.Replace("0", "o").Replace("1", "a").Replace("2", "b").Replace("3", "c").Replace("4", "d").Replace("5", "e").Replace("6", "f").Replace("7", "g").Replace("8", "h").Replace("9", "i")
            Return s
        Catch ex As Exception
            ' A Nothing input fails on ToString and lands here.
            Return "o"
        End Try
    End Function

    Sub LoadShipping(ByVal V_No As String)
        Dim Dt_B As New DataTable
        Try
            ' IsNull gives every column a non-null default, so the assignments below never meet
            ' DBNull; quotes in V_No are doubled before it goes into the Vno filter.
            Dt_B = General_Class.Get_Datatable("SELECT IsNull(SOtherreferrence,'') as SOtherreferrence ,IsNull(IRNCode,'') as IRNCode ,isNull(AckNo,'') as AckNo ,isNull(Ewaybillno,'') as Ewaybillno,IsNull(SName,'') as SName, IsNull(SAddress1,'') as SAddress1, IsNull(SAddress2,'') as SAddress2, IsNull(SCity,'') as SCity, IsNull(SPhone,'')  as SPhone, IsNull(SVehicle,'') as SVehicle, IsNull(SCharges,'0') as SCharges, IsNull(SDeliveryDetails,'') as SDeliveryDetails, IsNull((Select Name from Master_Account Where ID=S.DeliveryBoy),'') as DeliveryBoy,IsNull(SVerify,'') as SVerify,IsNull(Shipping,'') as Shipping,IsNull(Transin,'') as Transin,IsNull(Transporter,'') as  Transporter,IsNull(Distance,'0') as Distance ,IsNull(TransMode,'') as TransMode ,IsNull(VehType,'') as VehType ,IsNull(TransDocNo,'') as TransDocNo ,IsNull(TransDocDate,'') as TransDocDate ,IsNull(EWayBDate,'') as EWayBDate,IsNull(SignedInvoice,'') as SignedInvoice ,IsNull(SignedQR,'') as SignedQR ,IsNull(AckDate,'') as AckDate ,IsNull(SPin,'') as SPin FROM " & TABLE & "_HEADER S Where Vno='" & Replace(V_No, "'", "''") & "'")
            ' With no matching row every field keeps its old value; with several rows the last row
            ' wins.
            For i = 0 To Dt_B.Rows.Count - 1
                SName = Dt_B.Rows(i)("SName")
                SAddress1 = Dt_B.Rows(i)("SAddress1")
                SAddress2 = Dt_B.Rows(i)("SAddress2")
                SCity = Dt_B.Rows(i)("SCity")
                SPhone = Dt_B.Rows(i)("SPhone")
                SPin = Dt_B.Rows(i)("SPin")
                SVehicle = Dt_B.Rows(i)("SVehicle")
                SCharges = Dt_B.Rows(i)("SCharges")
                SOtherreferrence = Dt_B.Rows(i)("SOtherreferrence")
                ' When StopCreditNote is True, only address, phone, PIN, vehicle, charges and
                ' reference are loaded.
                If StopCreditNote = False Then
                    SDeliveryDetails = Dt_B.Rows(i)("SDeliveryDetails")
                    LDeliveryBoy_Text = Dt_B.Rows(i)("DeliveryBoy")
                    SVerifiedBy = Dt_B.Rows(i)("SVerify")

                    LName.Text = Dt_B.Rows(i)("Shipping")
                    Transin = Dt_B.Rows(i)("Transin")
                    Transporter = Dt_B.Rows(i)("Transporter")
                    Distance = Dt_B.Rows(i)("Distance")
                    TransMode = Dt_B.Rows(i)("TransMode")
                    VehType = Dt_B.Rows(i)("VehType")
                    TransDocNo = Dt_B.Rows(i)("TransDocNo")
                    TransDocDate = Dt_B.Rows(i)("TransDocDate")
                    EWayBDate = Dt_B.Rows(i)("EWayBDate")
                    AckDate = Dt_B.Rows(i)("AckDate")
                    SignedInvoice = Dt_B.Rows(i)("SignedInvoice")
                    SignedQR = Dt_B.Rows(i)("SignedQR")
                    IRNCode.Text = Dt_B.Rows(i)("IRNCode")
                    AckNotxt.Text = Dt_B.Rows(i)("AckNo")
                    EWayBilltxt.Text = Dt_B.Rows(i)("Ewaybillno")
                End If

            Next
        Catch ex As Exception
            ' The error is shown and not rethrown, so the caller carries on with partly loaded
            ' fields.
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
End Class
