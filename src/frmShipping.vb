''' <summary>
''' Shipping and e-way details of a sales bill (opened by the sales screens' Lship_Click).
''' The billing party (T* boxes) is filled by the caller from Master_Account; the ship-to party
''' (S* boxes), transport and e-invoice fields are edited here and read back on OK.
''' </summary>
Public Class frmShipping
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Public so the caller can set or read it; nothing in this form uses it.
    ''' </summary>
    Public AccountId As Integer = 0

    Public WithEvents TName As New TextBox, TAddress1 As New TextBox, TAddress2 As New TextBox, TCity As New TextBox
    Public WithEvents TPin As New TextBox, TPhone As New TextBox, TGST As New TextBox, TState As New TextBox, TStatecode As New TextBox
    Public WithEvents SName As New TextBox, SAddress1 As New TextBox, SAddress2 As New TextBox, SCity As New TextBox, SPin As New TextBox, SPhone As New TextBox
    Public WithEvents TVehicle As New TextBox, TCharges As New TextBox, TDeliveryDetails As New TextBox, TDeliveryBy As New TextBox
    Public WithEvents TVerifiedby As New TextBox, TOtherreferrence As New TextBox
    Public WithEvents TEWayBill As New TextBox, TIrncode As New TextBox, TAckNo As New TextBox, AckDate As New TextBox
    Public WithEvents SignedInvoice As New TextBox, SignedQR As New TextBox, EWayBDate As New TextBox
    Public WithEvents Transin As New TextBox, Transporter As New TextBox, Distance As New TextBox
    Public WithEvents TransMode As New ComboBox, VehType As New ComboBox, TransDocNo As New TextBox, TransDocDate As New TextBox
    Public WithEvents CMB_Shipping As New ComboBox
    Public WithEvents LPointscustomer As New Label
    Public WithEvents BTNOk As New Button, BTNCancel As New Button, BTNCopy As New Button

    Public Sub New()
        Text = "Shipping Details"
        StartPosition = FormStartPosition.CenterParent
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False : MinimizeBox = False
        KeyPreview = True
        ' The empty first item in both lists lets a transport field be left blank.
        TransMode.Items.AddRange(New Object() {"", "1", "2", "3", "4"})
        VehType.Items.AddRange(New Object() {"", "R", "O"})
        ' Each row pairs a label's text with its control. The order sets the layout: the first
        ' half fills the left column top to bottom, and the rest fills the right column.
        Dim Fields As Object(,) = {
            {"Billing Name", TName}, {"Address 1", TAddress1}, {"Address 2", TAddress2}, {"City", TCity}, {"Pin", TPin},
            {"Phone", TPhone}, {"GST No", TGST}, {"State", TState}, {"State Code", TStatecode},
            {"Shipping Name", SName}, {"Ship Address 1", SAddress1}, {"Ship Address 2", SAddress2}, {"Ship City", SCity},
            {"Ship Pin", SPin}, {"Ship Phone", SPhone}, {"Bill Name As", CMB_Shipping},
            {"Vehicle", TVehicle}, {"Charges", TCharges}, {"Delivery Details", TDeliveryDetails}, {"Delivery By", TDeliveryBy},
            {"Verified By", TVerifiedby}, {"Other Reference", TOtherreferrence}, {"E-Way Bill", TEWayBill}, {"E-Way Date", EWayBDate},
            {"IRN Code", TIrncode}, {"Ack No", TAckNo}, {"Ack Date", AckDate}, {"Signed Invoice", SignedInvoice},
            {"Signed QR", SignedQR}, {"Transporter ID", Transin}, {"Transporter", Transporter}, {"Distance", Distance},
            {"Trans Mode", TransMode}, {"Vehicle Type", VehType}, {"Trans Doc No", TransDocNo}, {"Trans Doc Date", TransDocDate}}
        ' This rounds half the field count up. The 36 fields here give 18 rows. An odd count such
        ' as 37 would give 19 rows, with the right column one entry shorter.
        Dim Rows As Integer = (Fields.GetLength(0) + 1) \ 2
        For i As Integer = 0 To Fields.GetLength(0) - 1
            ' Fields fill down each column before moving across. For example, index 20 gives Col 1
            ' and Row 2, so its box sits at Left 505 and Top 61.
            Dim Col As Integer = i \ Rows, Row As Integer = i Mod Rows
            Dim L As New Label With {.Text = CStr(Fields(i, 0)), .Left = 10 + Col * 380, .Top = 12 + Row * 26, .Width = 110}
            Dim C As Control = CType(Fields(i, 1), Control)
            C.Left = 125 + Col * 380 : C.Top = 9 + Row * 26 : C.Width = 240
            ' The runtime Name comes from the label text with spaces removed, so "Ship Pin"
            ' becomes "ShipPin". Any lookup by control name must use that form, not the field
            ' name.
            C.Name = CStr(Fields(i, 0)).Replace(" ", "")
            Controls.Add(L) : Controls.Add(C)
        Next
        ' The label is hidden and given no position.
        LPointscustomer.Visible = False : Controls.Add(LPointscustomer)
        ' The buttons sit under the last row. With 18 rows their Top is 488.
        BTNCopy.Text = "Same As Billing" : BTNCopy.SetBounds(10, 20 + Rows * 26, 130, 28)
        BTNOk.Text = "OK" : BTNOk.SetBounds(560, 20 + Rows * 26, 90, 28)
        BTNCancel.Text = "Cancel" : BTNCancel.SetBounds(660, 20 + Rows * 26, 90, 28)
        Controls.AddRange(New Control() {BTNCopy, BTNOk, BTNCancel})
        ' Enter clicks OK and Escape clicks Cancel.
        AcceptButton = BTNOk : CancelButton = BTNCancel
        ' With 18 rows the height is 528, which leaves a margin below the buttons, whose bottom
        ' edge is at 516.
        ClientSize = New Size(770, 60 + Rows * 26)
    End Sub

    ''' <summary>
    ''' This runs when the form is shown, after the caller has filled the name boxes. The list is
    ''' rebuilt on each load. An empty name is left out, and equal names appear once, so the list
    ''' may end up empty.
    ''' </summary>
    Private Sub frmShipping_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The bill may carry the billing name or the shipping name.
        CMB_Shipping.Items.Clear()
        If TName.Text <> "" Then CMB_Shipping.Items.Add(TName.Text)
        If SName.Text <> "" AndAlso SName.Text <> TName.Text Then CMB_Shipping.Items.Add(SName.Text)
    End Sub

    ''' <summary>
    ''' Only the six address fields are copied, and any ship-to text is overwritten. The name list
    ''' is not rebuilt here.
    ''' </summary>
    Private Sub BTNCopy_Click(sender As Object, e As EventArgs) Handles BTNCopy.Click
        SName.Text = TName.Text : SAddress1.Text = TAddress1.Text : SAddress2.Text = TAddress2.Text
        SCity.Text = TCity.Text : SPin.Text = TPin.Text : SPhone.Text = TPhone.Text
    End Sub

    Private Sub BTNOk_Click(sender As Object, e As EventArgs) Handles BTNOk.Click
        ' On a modal form, setting DialogResult closes it and makes ShowDialog return OK. The
        ' caller then reads the public boxes.
        DialogResult = DialogResult.OK
    End Sub

    Private Sub BTNCancel_Click(sender As Object, e As EventArgs) Handles BTNCancel.Click
        ' This closes the form with Cancel, leaving any edits in the boxes for the caller to
        ' ignore.
        DialogResult = DialogResult.Cancel
    End Sub
End Class
