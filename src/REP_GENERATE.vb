Imports DevExpress.XtraBars

''' <summary>
''' Report hub: a button per report of one area (AccessibleName: SALES, PURCHASE, ACCOUNT, PRODUCT,
''' PROFIT or final accounts) down the left, the chosen report screen (MASTER_REPORT2, filled from
''' the ribbon item as MAINFORM.LoadReport fills it) in CPanel. Hotel_Rooms and KOT_MASTER are
''' copies of this shell.
''' </summary>
Public Class REP_GENERATE

    Private Sub BTN_Report_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' All report buttons share this handler; the button Name is the ribbon item name.
        ShowReport(CType(sender, Control).Name)
    End Sub

    Sub ShowReport(ByVal ItemName As String)
        Try
            Dim Item As BarItem = MAINFORM.ReportItem(ItemName)
            If Item Is Nothing Then Exit Sub
            Dim f As Integer = 0
            For i As Integer = 0 To CPanel.Controls.Count - 1
                CPanel.Controls(i).Hide()
                ' A report already opened here is shown again instead of adding a copy.
                If CPanel.Controls(i).Name = ItemName Then
                    CPanel.Controls(i).Show()
                    f = 1
                End If
            Next
            If f = 0 Then
                Dim objfrm As New MASTER_REPORT2
                objfrm.Tag = ItemName
                objfrm.Reportbutton.Tag = Item.Tag
                objfrm.Reportbutton.AccessibleName = Item.AccessibleName
                objfrm.Reportbutton.Caption = Item.Caption
                objfrm.Reportbutton.AccessibleDescription = Item.AccessibleDescription
                objfrm.Reportbutton.Description = Item.Description
                objfrm.Reportbutton.Name = Item.Name
                objfrm.Text = Item.Caption
                objfrm.Name = ItemName
                ' TopLevel must be False before the form can be added to the panel.
                objfrm.TopLevel = False
                objfrm.FormBorderStyle = Windows.Forms.FormBorderStyle.None
                objfrm.Dock = DockStyle.Fill
                CPanel.Controls.Add(objfrm)
                objfrm.Show()
            End If
        Catch ex As Exception
            Error_Update("REP_GENERATE: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the hub on the final accounts: trial balance, profit and loss, balance sheet.
    ''' </summary>
    Public Sub Finalaccount()
        Me.AccessibleName = "final accounts"
    End Sub

    Public Sub HideInfo()
        ' One button per report of the area, in catalogue order.
        Panel1.Controls.Clear()
        MAINFORM.ReportQueries()
        Dim Names As List(Of String) = ReportCatalogue.Reports_Of(Me.AccessibleName)
        For n As Integer = Names.Count - 1 To 0 Step -1
            Dim Item As BarItem = MAINFORM.ReportItem(Names(n))
            If Item Is Nothing Then Continue For
            Dim BTN As New Button
            BTN.Name = Item.Name
            BTN.Text = Item.Caption
            BTN.Dock = DockStyle.Top
            BTN.Height = 36
            BTN.FlatStyle = FlatStyle.Flat
            BTN.FlatAppearance.BorderSize = 0
            BTN.ForeColor = Color.White
            BTN.BackColor = Color.Transparent
            BTN.TextAlign = ContentAlignment.MiddleLeft
            AddHandler BTN.Click, AddressOf BTN_Report_Click
            Panel1.Controls.Add(BTN)
        Next
    End Sub
    Private Sub REP_GENERATE_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        HideInfo()
    End Sub

    Private Sub REP_GENERATE_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        RoundShape(CPanel, 48)
    End Sub

    Private Sub REP_GENERATE_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' The first report of the area is shown first.
        Dim Names As List(Of String) = ReportCatalogue.Reports_Of(Me.AccessibleName)
        If Names.Count > 0 Then ShowReport(Names(0))
    End Sub

End Class
