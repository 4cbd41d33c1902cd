' Dialog that edits delivery charges in a grid, one row per Master_GROUP entry returned by
' AssignQuery. On load, those rows are overlaid with type, account and amount values parsed from
' LDelivery.AccessibleDescription. Column width, visibility, caption and order are kept in the
' GridAdjustment table under the form's Tag plus "_DELIVERY". Btn_updatetemplate writes that
' layout and Template reads it back. OK or the End key closes with OK; Cancel or Escape closes
' with Cancel.
#Region " Imports "

Imports System.Windows.Forms
Imports System.Drawing.Printing
Imports System
Imports System.Data.SqlClient

#End Region

Public Class frmDeliverdetails
    Inherits DevExpress.XtraEditors.XtraForm

    Public SType As String = ""
#Region "MOVING THE FORM"
    Public Const WM_LBLKeyDown As Int32 = &HA1
    Public Const HTCaption As Int32 = 2
#End Region

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Btn_updatetemplate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_updatetemplate.Click
        ' Starts False when the grid has no columns, so an empty grid reports failure.
        Dim bol As Boolean = DGV.ColumnCount > 0
        Dim GridName As String = Me.Tag.ToString & "_DELIVERY"
        For i As Integer = 0 To DGV.ColumnCount - 1
            ' A column with no saved row gets a full insert; an existing row only has its Width
            ' refreshed, so a saved caption, visibility and order are kept.
            If General_Class.SingleInteger("Select Count(*) From GridAdjustment Where Field='" & DGV.Columns(i).Name.ToString.Replace("'", "''") & "' And GridName='" & GridName.Replace("'", "''") & "'", False) = 0 Then

                ' VB's And does not short-circuit, so Cmd_Execute still runs for later columns
                ' after an earlier failure.
                bol = General_Class.Cmd_Execute("Insert Into GridAdjustment(GridName,Field,Width,LabelName,Visiblity,Display_at)Values('" & GridName.Replace("'", "''") & "','" & DGV.Columns(i).Name.ToString.Replace("'", "''") & "','" & DGV.Columns(i).Width & "','" & DGV.Columns(i).HeaderText.ToString.Replace("'", "''") & "','" & DGV.Columns(i).Visible & "','" & DGV.Columns(i).DisplayIndex & "')") And bol
            Else
                bol = General_Class.Cmd_Execute("Update GridAdjustment Set Width='" & DGV.Columns(i).Width & "' Where Field='" & DGV.Columns(i).Name.ToString.Replace("'", "''") & "' And GridName='" & GridName.Replace("'", "''") & "'") And bol
            End If
        Next
        ' bol stays True only if every column's statement succeeded.
        If bol = True Then
            MsgBox("Stored successfully")
        Else
            MsgBox("Stored failed")
        End If

    End Sub


    ''' <summary>
    ''' Opens SEARCHDIALOG against TableName with an extra AccountType filter. The picked text and
    ''' its tag are written into cell (I, J).
    ''' </summary>
    Public Sub GET_MASTER(ByVal I As Integer, ByVal J As Integer, ByVal TableName As String)
        Dim GET_RECORD As New SEARCHDIALOG
        GET_RECORD.Tag = TableName
        GET_RECORD.AccessibleDescription = " and AccountType IN (9,10)"
        Dim Get_Tag As Object = DGV.Rows(I).Cells(J).Tag
        Dim Get_Value As Object = DGV.Rows(I).Cells(J).Value
        ' The cell shows blank while the dialog is open; on cancel the saved value and tag are put
        ' back unchanged.
        DGV.Rows(I).Cells(J).Value = ""
        If GET_RECORD.ShowDialog() = Windows.Forms.DialogResult.OK Then
            DGV.Rows(I).Cells(J).Tag = GET_RECORD.SEARCHTXT.Tag
            DGV.Rows(I).Cells(J).Value = GET_RECORD.SEARCHTXT.Text
        Else
            DGV.Rows(I).Cells(J).Tag = Get_Tag
            DGV.Rows(I).Cells(J).Value = Get_Value
        End If
    End Sub
    Public Sub Template()
        ' Every column is hidden first, so only fields that have a saved GridAdjustment row become
        ' visible again.
        For i As Integer = 0 To DGV.ColumnCount - 1
            DGV.Columns(i).Visible = False
        Next

        Dim Dt As New DataTable
        Dim GridName As String = Me.Tag & "_DELIVERY"
        ' A null Visiblity reads as 'True', so such a column is shown. Rows come back ordered by
        ' Display_At.
        Dt = General_Class.Get_Datatable("Select Field,Width,ISNull(Visiblity,'True') As Visiblity,LabelName,Display_At From GridAdjustment Where GridName='" & GridName.Replace("'", "''") & "' Order By Display_At")
        For i As Integer = 0 To Dt.Rows.Count - 1
            ' Each saved row has its own Try, so a field name with no matching column is skipped
            ' without stopping the rest.
            Try
                DGV.Columns.Item(Dt.Rows(i).Item(0)).Width = Val(Dt.Rows(i).Item(1))
                DGV.Columns.Item(Dt.Rows(i).Item(0)).Visible = Dt.Rows(i).Item(2)
                DGV.Columns.Item(Dt.Rows(i).Item(0)).HeaderText = Dt.Rows(i).Item(3)
                DGV.Columns.Item(Dt.Rows(i).Item(0)).DisplayIndex = Val(Dt.Rows(i).Item(4))
                DGV.Columns.Item(Dt.Rows(i).Item(0)).SortMode = DataGridViewColumnSortMode.NotSortable
            Catch ex As Exception

            End Try
        Next
    End Sub

    Private Sub MASTER_NETCHARGES_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.Close()
        End If
        If e.KeyCode = Keys.End Then
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub MASTER_NETCHARGES_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Try
                AssignQuery()
                ' Records are separated by "~" and fields by "`". For "A`5`10~B`7`20~" the split
                ' yields three parts with an empty last one, so the loop fills rows 0 and 1.
                Dim PrintAe() As String = LDelivery.AccessibleDescription.Split("~")
                For i As Integer = 0 To PrintAe.Length - 2
                    Dim PrintBe() As String = PrintAe(i).Split("`")

                    ' Record i goes into grid row i, which AssignQuery must already have created.
                    ' An index failure ends the loop and is caught below.
                    DGV.Rows(i).Cells("Type").Value = PrintBe(0)
                    DGV.Rows(i).Cells("Account").Value = General_Class.SingleString("Select Name From Master_account Where ID='" & PrintBe(1).Replace("'", "''") & "'")
                    DGV.Rows(i).Cells("Account").Tag = PrintBe(1)
                    DGV.Rows(i).Cells("Amount").Value = Val(PrintBe(2))
                Next
            Catch ex As Exception

            End Try
        Finally
        End Try
    End Sub

    Private Sub MASTER_NETCHARGES_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        DGV.Focus()
    End Sub

    Public Sub AssignQuery()
        ' The query text is kept in the column's ToolTipText and reused by the Get_Datatable call
        ' below.
        Account.ToolTipText = "Select ID,Name From Master_GROUP Where VALUE=60"
        Account.ReadOnly = True
        ' With no blank new-row, grid row indices match the query's row order, which the load loop
        ' relies on.
        DGV.AllowUserToAddRows = False
        DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill

        Dim Dt As New DataTable
        Dt = General_Class.Get_Datatable(Account.ToolTipText)
        For i As Integer = 0 To Dt.Rows.Count - 1
            DGV.Rows.Add()
            DGV.Rows(i).Cells(Account.Name).Value = Dt.Rows(i).Item(1)
        Next

        Try
            ' This fails when the query returned no rows; the Catch swallows it.
            DGV.CurrentCell = DGV.Rows(0).Cells(Amount.Name)
            DGV.Focus()
        Catch ex As Exception
        End Try
    End Sub

End Class
