''' <summary>
''' Shows, in a grid, the bookings an account has already checked out of, inside an OK/Cancel
''' dialog. On load, LoadRoom reads room-booking rows whose parent booking has status CHECKOUT and
''' whose account id matches Title.Tag, newest first, and copies each into HDGV. The account id
''' therefore has to be in Title.Tag before the form is shown.
''' </summary>
Public Class frmHistory
    Public PartialCheckout As Integer = 0
    Public VNo As String = ""
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Public Sub LoadRoom()
        Try
            ' Clearing first lets repeated calls replace the rows instead of adding duplicates.
            HDGV.Rows.Clear()
            Dim DT As New DataTable
            ' Each column is a subquery joining H.VNo to HotelBooking_Body.ID. ArivalDate is
            ' CheckoutTime as dd/mm/yyyy text (style 103), while the Date column gives a true date
            ' to sort on. Val turns the tag "12" into 12, and any non-numeric tag into 0.
            DT = General_Class.Get_Datatable("Select (Select VNo from HotelBooking_Body Where H.VNo=ID) as BNo,(Select Symptoms from HotelBooking_Body Where H.VNo=ID) as Symptoms,(Select G_VNo from HotelBooking_Body Where H.VNo=ID) as VNo,(Select Convert(Nvarchar(20),CheckoutTime,103) from HotelBooking_Body  Where H.VNo=ID) as ArivalDate ,(Select Convert(Date,CheckoutTime) from HotelBooking_Body Where H.VNo=ID) as Date ,(Select RoomNo from Master_Room Where H.RoomNo =ID) as RoomNo,(Select Days from HotelBooking_Body Where H.VNo=ID) as Days,Amount  from HotelRoombooking_Body H Where (Select Status from HotelBooking_Body Where H.VNo=ID)='CHECKOUT' And (Select Accountid from HotelBooking_Body Where H.VNo=ID)='" & Val(Title.Tag) & "' Order By Date Desc")
            For n As Integer = 0 To DT.Rows.Count - 1
                ' The grid was just emptied, so the new row's index equals n.
                HDGV.Rows.Add()
                HDGV.Rows(n).Cells(HBVNo.Name).Value = DT.Rows(n).Item("BNO")
                HDGV.Rows(n).Cells(HVNo.Name).Value = DT.Rows(n).Item("VNo")
                HDGV.Rows(n).Cells(HArivaldate.Name).Value = DT.Rows(n).Item("Arivaldate")
                HDGV.Rows(n).Cells(HRoomNo.Name).Value = DT.Rows(n).Item("RoomNo")
                HDGV.Rows(n).Cells(HDays.Name).Value = DT.Rows(n).Item("Days")
                HDGV.Rows(n).Cells(HAmount.Name).Value = DT.Rows(n).Item("Amount")
                HDGV.Rows(n).Cells(Remarks.Name).Value = DT.Rows(n).Item("Symptoms")
            Next
        Catch ex As Exception
            ' On failure the grid keeps the rows copied before the error.
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub frmCheckINRooms_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadRoom()
    End Sub

End Class
