Imports DevExpress.XtraBars

''' <summary>
''' User Settings: which ribbon pages, groups and items each user type sees. The rows of
''' Menu_settings (VISIBLITY True) are listed; the ticked ones are kept in User_Rights for the chosen
''' user type (Master_UserRights.ID) and the logged-in company, the way MAINFORM.LoadRights reads
''' them back: REPORTID holds Menu_settings.ID and REPORT_ID (added by Update_Database) the menu's
''' REPORTID.
''' </summary>
Public Class USERRIGHTS

    ' Set while the grid is being filled or ticked in code, so the cascade below does not run.
    Private Filling As Boolean

    Private Sub USERRIGHTS_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CUserType.Properties.Items.Clear()
        For Each T As String In AdminUserTypes()
            CUserType.Properties.Items.Add(T)
        Next
        LoadMenus()
        If CUserType.Properties.Items.Count > 0 Then CUserType.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' One row per Menu_settings row, in the tree order of its REPORTID (M1, M1_1, M1_1_1 …).
    ''' </summary>
    Private Sub LoadMenus()
        Filling = True
        DGV.Rows.Clear()
        Dim Dt As DataTable = Sql_Table("SELECT ID,REPORTID,HEADERTEXT,REPORTNAME FROM Menu_settings WHERE VISIBLITY='True' ORDER BY ID")
        For Each R As DataRow In Dt.Rows
            Dim Name As String = Convert.ToString(R("HEADERTEXT"))
            Dim Parent As String = Convert.ToString(R("REPORTNAME"))
            Dim Level As Integer = If(Parent = "HEAD", 0, If(Name.StartsWith("RPG_"), 1, 2))
            DGV.Rows.Add(False, R("ID"), Convert.ToString(R("REPORTID")), New String(" "c, Level * 4) & RibbonCaption(Name, Level), Name, Parent)
        Next
        Filling = False
    End Sub

    ''' <summary>
    ''' The caption the ribbon shows for a page, group or item name; the name itself when the ribbon
    ''' has no such element.
    ''' </summary>
    Private Function RibbonCaption(ByVal Name As String, ByVal Level As Integer) As String
        Try
            Dim Ribbon As DevExpress.XtraBars.Ribbon.RibbonControl = Nothing
            For Each C As Control In MAINFORM.Controls
                If TypeOf C Is DevExpress.XtraBars.Ribbon.RibbonControl Then Ribbon = CType(C, DevExpress.XtraBars.Ribbon.RibbonControl)
            Next
            If Ribbon Is Nothing Then Return Name
            If Level = 0 Then
                Dim P = Ribbon.Pages.GetPageByName(Name)
                If P IsNot Nothing Then Return P.Text
            ElseIf Level = 1 Then
                Dim G = Ribbon.GetGroupByName(Name)
                If G IsNot Nothing Then Return G.Text
            Else
                Dim I As BarItem = Ribbon.Items(Name)
                If I IsNot Nothing Then Return I.Caption.Replace(vbCrLf, " ")
            End If
        Catch ex As Exception
        End Try
        Return Name
    End Function

    Private Function UserTypeID() As Long
        Return Val(Convert.ToString(Sql_Scalar("SELECT ID FROM Master_UserRights WHERE Name=@P0", CUserType.Text)))
    End Function

    ''' <summary>
    ''' Ticks the rows the chosen user type holds in User_Rights for this company.
    ''' </summary>
    Private Sub CUserType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CUserType.SelectedIndexChanged
        Dim Granted As New HashSet(Of String)
        For Each R As DataRow In Sql_Table("SELECT REPORTID FROM User_Rights WHERE USERTYPE=@P0 AND Company=@P1", UserTypeID(), CLng(Val(MAINFORM.CompanyName.Tag))).Rows
            Granted.Add(Convert.ToString(R(0)))
        Next
        Filling = True
        For Each Row As DataGridViewRow In DGV.Rows
            Row.Cells(Allow.Name).Value = Granted.Contains(Convert.ToString(Row.Cells(MenuID.Name).Value))
        Next
        CHK_ALL.Checked = False
        Filling = False
    End Sub

    Private Sub CHK_ALL_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CHK_ALL.EditValueChanged
        If Filling Then Exit Sub
        Filling = True
        For Each Row As DataGridViewRow In DGV.Rows
            Row.Cells(Allow.Name).Value = CHK_ALL.Checked
        Next
        Filling = False
    End Sub

    Private Sub DGV_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGV.CurrentCellDirtyStateChanged
        If DGV.IsCurrentCellDirty Then DGV.CommitEdit(DataGridViewDataErrorContexts.Commit)
    End Sub

    ''' <summary>
    ''' A page or group takes its rows with it; a ticked item also ticks its group and page, since
    ''' LoadRights shows an item only inside a visible group and page.
    ''' </summary>
    Private Sub DGV_CellValueChanged(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DGV.CellValueChanged
        If Filling OrElse e.RowIndex < 0 OrElse e.ColumnIndex <> Allow.Index Then Exit Sub
        Filling = True
        Try
            Dim Value As Boolean = CBool(DGV.Rows(e.RowIndex).Cells(Allow.Name).Value)
            Dim Id As String = Convert.ToString(DGV.Rows(e.RowIndex).Cells(ReportID.Name).Value)
            For Each Row As DataGridViewRow In DGV.Rows
                Dim Other As String = Convert.ToString(Row.Cells(ReportID.Name).Value)
                If Other.StartsWith(Id & "_") Then Row.Cells(Allow.Name).Value = Value
                If Value AndAlso Id.StartsWith(Other & "_") Then Row.Cells(Allow.Name).Value = True
            Next
        Finally
            Filling = False
        End Try
    End Sub

    ''' <summary>
    ''' Replaces the user type's rights for this company with the ticked rows, in one transaction,
    ''' and shows the new rights at once when they are the logged-in user's own.
    ''' </summary>
    Private Sub BTN_SAVE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_SAVE.Click
        DGV.EndEdit()
        Dim TypeID As Long = UserTypeID()
        If TypeID = 0 Then
            MsgBox("Select a user type")
            Exit Sub
        End If
        Dim Company As Long = CLng(Val(MAINFORM.CompanyName.Tag))
        Dim WithReportID As Boolean = AdminHasColumn("User_Rights", "REPORT_ID")
        Dim Statements As New List(Of KeyValuePair(Of String, Object()))
        Statements.Add(New KeyValuePair(Of String, Object())("DELETE FROM User_Rights WHERE USERTYPE=@P0 AND Company=@P1", New Object() {TypeID, Company}))
        For Each Row As DataGridViewRow In DGV.Rows
            If Not CBool(If(Row.Cells(Allow.Name).Value, False)) Then Continue For
            Dim Id As Long = CLng(Val(Convert.ToString(Row.Cells(MenuID.Name).Value)))
            Dim RepID As String = Convert.ToString(Row.Cells(ReportID.Name).Value)
            If WithReportID Then
                Statements.Add(New KeyValuePair(Of String, Object())("INSERT INTO User_Rights (USERTYPE,REPORTID,REPORT_ID,Company) VALUES (@P0,@P1,@P2,@P3)", New Object() {TypeID, Id, RepID, Company}))
            Else
                Statements.Add(New KeyValuePair(Of String, Object())("INSERT INTO User_Rights (USERTYPE,REPORTID,Company) VALUES (@P0,@P1,@P2)", New Object() {TypeID, Id, Company}))
            End If
        Next
        If AdminBatch(Statements) Then
            If CUserType.Text = MAINFORM.Usertype.Caption Then
                Try
                    MAINFORM.LoadRights()
                Catch ex As Exception
                End Try
            End If
            MsgBox("Stored Successfully")
        End If
    End Sub

    Private Sub BTN_CLOSE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_CLOSE.Click
        Me.Close()
    End Sub
End Class
