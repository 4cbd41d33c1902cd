' Lists doctor product orders that are neither cancelled nor billed, and lets the user pick one or
' cancel it. LoadData fills the grid from one grouped query. A click in the pick column puts the
' order number in the form caption and closes with OK. A click in the cancel column can mark the
' order cancelled and closes with Cancel.
Imports DevExpress
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors
Imports System.Data
Imports System.Data.SqlClient
Imports CarlosAg.ExcelXmlWriter
Imports System.Security.Cryptography

Public Class Doctor_Consultant
    ''' <summary>
    ''' Dt and A_Dt are not used by the methods shown.
    ''' </summary>
    Dim Dt As New DataTable
    Dim A_Dt As New DataTable
    Private Sub UploadCustomers_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Call LoadData()
    End Sub
    Public Sub LoadData()
        Try

            Dim dt1 As New DataTable
            ' Leaves out orders whose RefVNo is CANCEL and any VNo already used as a Sales_Header
            ' RefVno; grouping gives one row per VNo, patient and doctor, with a missing doctor
            ' read as 0 and a blank name.
            dt1 = General_Class.Get_Datatable("Select VNo,Patient as patient,(select Name from Master_Account Where M.Patient =ID) as PatientNAME,isnull(Doctor,0) as doctor,(select fATHERNAME from Master_Account Where M.Patient =ID) as fATHERNAME,isnull((select Name from Master_Account Where M.Doctor =ID),'') as Doctorname,(select Phone1 from Master_Account Where M.Patient =ID) as Phone  From Doctor_ProductOrder M Where ISNULL(REFVNO,'')<>'CANCEL' AND VNo Not In (Select IsNull(RefVno,'0') from Sales_Header)   Group By Vno,Patient,Doctor Order By VNO  ")
            ' Clearing first makes each call rebuild the grid instead of adding rows to it.
            REPORTGRID.Rows.Clear()
            Dim j As Integer = 0
            Dim i As Integer = 0
            For i = 0 To dt1.Rows.Count - 1
                REPORTGRID.Rows.Add()
                REPORTGRID.Rows(j).Cells(VNo.Name).Value = dt1.Rows(i).Item(0)
                REPORTGRID.Rows(j).HeaderCell.Value = (i + 1).ToString
                REPORTGRID.Rows(j).Cells(Patient.Name).Value = dt1.Rows(i).Item("patientname")
                ' Cells show names but keep the patient and doctor IDs in Tag for code that needs
                ' the keys.
                REPORTGRID.Rows(j).Cells(Patient.Name).Tag = Val(dt1.Rows(i).Item("patient"))
                REPORTGRID.Rows(j).Cells(Doctor.Name).Tag = Val(dt1.Rows(i).Item("Doctor"))
                REPORTGRID.Rows(j).Cells(Doctor.Name).Value = dt1.Rows(i).Item("DoctorName")
                REPORTGRID.Rows(j).Cells(Phone.Name).Value = dt1.Rows(i).Item("Phone")
                REPORTGRID.Rows(j).Cells(Fathername.Name).Value = dt1.Rows(i).Item("Fathername")
                REPORTGRID.Rows(j).Cells(And_Status.Name).Value = "Click"
                REPORTGRID.Rows(j).Cells(CancelOrder.Name).Value = "Cancel"
                j = j + 1
            Next
        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub

    Private Sub REPORTGRID_CellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles REPORTGRID.CellClick
        Try
            If REPORTGRID.Columns(e.ColumnIndex).Name = And_Status.Name Then
                ' The caption carries the chosen order number back to the caller, who reads it
                ' after an OK result.
                Me.Text = REPORTGRID.Rows(e.RowIndex).Cells(VNo.Name).Value
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
            If REPORTGRID.Columns(e.ColumnIndex).Name = CancelOrder.Name Then
                If MsgBox("OrderNo:" & REPORTGRID.Rows(e.RowIndex).Cells(VNo.Name).Value & vbNewLine & "Patient:" & REPORTGRID.Rows(e.RowIndex).Cells(Patient.Name).Value & vbNewLine & "Confirm To Cancel Order!", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    ' Marks every row with this VNo, so the next LoadData no longer lists the
                    ' order.
                    If Not General_Class.Cmd_Execute("Update Doctor_ProductOrder Set RefVNo='CANCEL' Where VNo='" & Val(REPORTGRID.Rows(e.RowIndex).Cells(VNo.Name).Value) & "'") Then MsgBox("Order Not Cancelled")
                End If
                ' Runs whether or not the user confirmed, so the dialog closes with Cancel either way,
                ' and the caller reads no order number.
                Me.DialogResult = Windows.Forms.DialogResult.Cancel

            End If

        Catch ex As Exception

        End Try
    End Sub
End Class
