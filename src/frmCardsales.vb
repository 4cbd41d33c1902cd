' Takes a card or UPI payment against an external payment service. LoadBank fills the bank and
' mode lists from the database, and three buttons then send JSON POST requests built from CARDURL,
' which holds six "~"-separated parts: URL and body template for sending the sale, checking its
' status, and cancelling it. LoadPinlab writes the returned reference into TransactionNo, and both
' GetResponse and Cancelresponse read TransactionNo back, so their requests depend on what the
' sale step or the user left there. The Apptype and Appno fields carry the latest reply between
' these calls.
Imports System.Text

Public Class frmCardsales
    Public id As Integer = 0
    ''' <summary>
    ''' Parts 0 to 5 are read by index; a string with fewer parts makes the matching call fail
    ''' inside its Try block.
    ''' </summary>
    Public CARDURL As String = ""
    Dim TransNo As String = ""
    Dim Apptype As String = ""
    Dim Appno As String = ""
    Dim tv As String = ""
    Sub LoadBank()
        ' Any failure is swallowed, so either list can be left empty or only partly filled.
        Try
            Dim dtTemp As New DataTable
            ' Single quotes are doubled before the value is embedded in the SQL text, and the
            ' IsNull comparison matches accounts whose Company is null as well as those equal to
            ' the current company.
            Dim Company As String = Replace(CStr(MAINFORM.CompanyName.Tag), "'", "''")
            dtTemp = Get_Datatable("select Name from master_account where accounttype=5 and isgroup=0 " & _
                                    "And IsNull(Company,'" & Company & "')='" & Company & "'")
            With Tbank.Properties.Items
                .Clear()
                For I As Integer = 0 To dtTemp.Rows.Count - 1
                    Tbank.Properties.Items.Add(dtTemp.Rows(I).Item(0))
                Next
            End With
            ' Only Card and UPI entries with a non-zero Status are offered, in VALUE order.
            dtTemp = Get_Datatable("select Name from master_Group where Category In('Card','UPI') and ISNULL(Status,0)<>0 ORDER BY VALUE")
            With TMode.Properties.Items
                .Clear()
                For I As Integer = 0 To dtTemp.Rows.Count - 1
                    TMode.Properties.Items.Add(dtTemp.Rows(I).Item(0))
                Next
            End With
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TMode.SelectedIndexChanged

    End Sub

    Private Sub TMode_KeyDown(sender As Object, e As KeyEventArgs) Handles TMode.KeyDown, Tbank.KeyDown, TransactionNo.KeyDown, TAmount.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter acts as Tab, so the user can move through mode, bank, transaction number and
            ' amount from the keyboard.
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub OK_Button_Click_1(sender As Object, e As EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub frmCardsales_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub frmCardsales_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' Amount gets focus first because it is the first value the payment request needs.
        TAmount.Focus()
    End Sub

    Private Sub TextBox1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TAmount.Enter, TransactionNo.Enter
        ' Backcolor is resolved on the late-bound sender, so this works for any control wired to
        ' the handler.
        sender.Backcolor = Color.LightGreen
    End Sub

    Private Sub TAmount_Leave(sender As Object, e As EventArgs) Handles TAmount.Leave, TransactionNo.Leave
        sender.Backcolor = Color.White
    End Sub
#Region "Payment Link Popup"
    Sub LoadPinlab()
        TransNo = ""
        Dim RegUrl As String = ""
        Dim RegParam As String = ""
        Dim Res As String = ""
        Try
            RegUrl = CARDURL.Split("~")(0)
            RegParam = CARDURL.Split("~")(1)
            Appno = ""
            TransactionNo.Text = ""
            ' The username is placed between the date part and the time part.
            Dim dNow As Date = Now
            ' The "M" specifier gives the month without a leading zero, so the length of this
            ' voucher number varies. The "fff" part adds milliseconds, so two requests made in the
            ' same second by the same user still get different numbers.
            tv = Format(dNow, "ddMyy") & MAINFORM.Username.Tag & Format(dNow, "HHmmssfff")
            Dim Status As String = ""
            RegParam = RegParam.Replace("#vno#", tv)
            ' Val reads only the leading number of the mode name, so a mode whose name starts with
            ' a letter sends 0.
            RegParam = RegParam.Replace("#card#", Val(TMode.Text))
            ' The amount is sent in hundredths: an entry of 12.5 becomes 1250.
            RegParam = RegParam.Replace("#amount#", 100 * Val(TAmount.Text))
            RegParam = RegParam.Replace("~", """")
            Dim NewData() As Byte = System.Text.UTF8Encoding.UTF8.GetBytes(RegParam)
            Dim URLNew As New Uri(RegUrl)
            Res = General_Class.SendRequest(URLNew, NewData, "application/json", "POST", "")
            Dim dt As DataTable = ConvertJsonToDataTable(Res)
            Apptype = ""
            ' Appno is set only on APPROVED, so after any other reply TransactionNo is left empty.
            If dt.Rows.Count <> 0 Then
                ' A reply without a ResponseMessage column throws, and the catch passes the
                ' message to Error_Update.
                Apptype = dt.Rows(0)("ResponseMessage")
                If Apptype = "APPROVED" Then
                    Appno = dt.Rows(0)("PlutusTransactionReferenceID")
                End If
            End If
            TransactionNo.Text = Appno
            LApproval.Text = Apptype
        Catch ex As Exception
            Error_Update(ex.Message)
        End Try
    End Sub
#End Region
    Function GetResponse() As String
        TransNo = ""
        Dim RegUrl As String = ""
        Dim RegParam As String = ""
        Dim Res As String = ""
        Dim Remarks As String = ""
        Dim Reference As String = ""

        Dim ress As String = ""
        Try
            RegUrl = CARDURL.Split("~")(2)
            RegParam = CARDURL.Split("~")(3)
            Dim sStatus As String = ""
            RegParam = RegParam.Replace("#transno#", TransactionNo.Text)
            RegParam = RegParam.Replace("~", """")
            Dim NewData() As Byte = System.Text.UTF8Encoding.UTF8.GetBytes(RegParam)
            Dim URLNew As New Uri(RegUrl)
            Res = General_Class.SendRequest(URLNew, NewData, "application/json", "POST", "")
            Res = Res
            Dim dt As DataTable = ConvertJsonToDataTable(Res)
            Apptype = ""
            If dt.Rows.Count <> 0 Then
                Apptype = dt.Rows(0)("ResponseMessage")
                If Apptype = "TXN APPROVED" Then
                    ' The reference is cut out of the raw reply text. For a reply containing
                    ' "Tag":"TransactionLogId","Value":"42"}, removing quotes and applying the
                    ' marker replacements gives Tag:~42}. The text after "~" is then 42}, and
                    ' stripping brackets leaves 42.
                    Dim a As String = Res.Replace("TransactionLogId", "~").Replace("""", "")
                    Try
                        a = a.Replace("~,Value:", "~")
                        a = a.Split("~")(1)
                        a = a.Replace("]", "").Replace("}", "")
                    Catch ex As Exception
                    End Try

                    Appno = a
                End If
            End If
            ' Appno is not cleared here, so a reply other than TXN APPROVED leaves the value from
            ' the earlier sale call in TransactionNo.
            TransactionNo.Text = Appno

            LApproval.Text = Apptype
            Status.Text = Apptype
            Return Status.Text
        Catch ex As Exception
            ' Errors appear in Status here, and the function returns an empty string.
            Status.Text = ex.Message
            GoTo err_line
        End Try
err_line:
        Return ""
    End Function

    Private Sub BTNLoadcard_Click(sender As Object, e As EventArgs) Handles BTNLoadcard.Click
        Try
            LoadPinlab()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' GetResponse has already shown the reply message in LApproval and Status before this
    ''' comparison runs.
    ''' </summary>
    Private Sub BTNVERIFY_Click(sender As Object, e As EventArgs) Handles BTNVERIFY.Click
        Try
            If GetResponse() = "TXN UPLOADED" Then

            End If
        Catch ex As Exception
        End Try
    End Sub
    Function Cancelresponse() As String
        TransNo = ""
        Dim RegUrl As String = ""
        Dim RegParam As String = ""
        Dim Res As String = ""
        Dim Remarks As String = ""
        Dim Reference As String = ""

        Dim ress As String = ""
        Try
            RegUrl = CARDURL.Split("~")(4)
            RegParam = CARDURL.Split("~")(5)
            Dim sStatus As String = ""
            ' The amount goes through the same hundredths conversion as the sale request, so both
            ' requests carry the same figure.
            RegParam = RegParam.Replace("#amount#", 100 * Val(TAmount.Text))
            RegParam = RegParam.Replace("#transno#", TransactionNo.Text)
            ' The transaction number may be part of the cancel URL as well as the body.
            RegUrl = RegUrl.Replace("#transno#", TransactionNo.Text)
            RegParam = RegParam.Replace("~", """")
            Dim NewData() As Byte = System.Text.UTF8Encoding.UTF8.GetBytes(RegParam)
            Dim URLNew As New Uri(RegUrl)
            Res = General_Class.SendRequest(URLNew, NewData, "application/json", "POST", ress)
            Res = Res
            Dim dt As DataTable = ConvertJsonToDataTable(Res)
            Apptype = ""
            If dt.Rows.Count <> 0 Then
                Apptype = dt.Rows(0)("ResponseMessage")
            End If

            ' TransactionNo is cleared only when the cancel is APPROVED. Appno still holds the old
            ' reference, so a later status check can put it back into TransactionNo.
            If Apptype = "APPROVED" Then
                TransactionNo.Text = ""
            End If

            Status.Text = Apptype
            Return Status.Text
        Catch ex As Exception
            ' Unlike GetResponse, this function shows errors in LApproval, not in Status.
            LApproval.Text = ex.Message
            GoTo err_line
        End Try
err_line:
        Return ""
    End Function

    Private Sub BTNCANCEL_Click(sender As Object, e As EventArgs) Handles BTNCANCEL.Click
        Try
            Cancelresponse()
        Catch ex As Exception

        End Try
    End Sub
End Class
