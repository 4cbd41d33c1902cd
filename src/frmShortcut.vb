''' <summary>
''' Builds a tile menu of report shortcuts and opens the matching report when a tile is clicked. On
''' load, tiles are created only if the current user type's caption occurs within the shortcut
''' option text, one large centred tile per "+"-separated entry of a second option. Two special
''' entries show live pending counts in their text. The shared click handler matches a tile's name
''' against report members of MAINFORM and either focuses an already open document with the same
''' caption or asks MAINFORM to load it. The special tiles instead open a short report dialog
''' listing the pending rows.
''' </summary>
Public Class frmShortcut

    Private Sub frmShortcut_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The check is a substring test, so any user type caption found anywhere in the option
            ' text enables the menu.
            If MAINFORM.GENERAL_OPTIONS_2("SHORTCUT_MENU").ToString.Contains(MAINFORM.Usertype.Caption) = True Then
                ' For example, "PR_PRODUCT_AGE_PURCHASE+ORDER_ALERT" yields two tiles.
                Dim SHORTCUTS() As String = MAINFORM.GENERAL_OPTIONS_3("SHORTCUT_MENU").ToString.Split("+")
                For I = 0 To SHORTCUTS.Count - 1
                    Dim TILE_NEW As New DevExpress.XtraEditors.TileItem
                    TILE_NEW.Name = SHORTCUTS(I)
                    ' Name keeps the full entry so the click handler can match it against MAINFORM
                    ' member names, while the display text drops the prefix, e.g.
                    ' "SI_SALES_FOLLOW_UP" shows as "SALES_FOLLOW_UP".
                    TILE_NEW.Text = SHORTCUTS(I).Replace("PR_", "").Replace("AC_", "").Replace("SI_", "")
                    If TILE_NEW.Text = "INTERNAL_TRANSFER" Then
                        ' Counts pending internal transfers for the current company only; Val
                        ' turns a non-numeric company tag into 0.
                        TILE_NEW.Text = "INTERNAL_TRANSFER" & vbCrLf & "PENDINGS" & vbCrLf & General_Class.SingleDecimal("Select count(*)  from Production_Header  sh Where SH.type='InternalTransfer' and IsNull(remarks6,'PENDING')='PENDING' and Sh.company=" & Val(MAINFORM.CompanyName.Tag))
                    End If
                    If TILE_NEW.Text = "ORDER_ALERT" Then
                        ' Unlike the transfer count, this count is not filtered by company.
                        TILE_NEW.Text = "ORDER_ALERT" & vbCrLf & "PENDINGS" & vbCrLf & General_Class.SingleDecimal("Select count(*) from Salesorder_Header where IsNull(Remarks6,'PENDING')='PENDING' ")
                    End If

                    TILE_NEW.ItemSize = DevExpress.XtraEditors.TileItemSize.Large

                    TILE_NEW.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
                    ' Every tile shares one handler, which tells tiles apart by Name.
                    AddHandler TILE_NEW.ItemClick, AddressOf ClickHandler
                    TG.Items.Add(TILE_NEW)
                Next
            End If

        Catch ex As Exception

        End Try
    End Sub
    Private Shared Sub ClickHandler(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.TileItemEventArgs)
        ' STATUS becomes 1 only when a report form member is matched, so the special tiles skip
        ' the document-loading block below.
        Dim STATUS As Integer = Nothing
        Dim EXISTFORM As Object = Nothing
        If e.Item.Name = MAINFORM.PR_PRODUCT_AGE_PURCHASE.Name Then
            EXISTFORM = MAINFORM.PR_PRODUCT_AGE_PURCHASE
            STATUS = 1
        ElseIf e.Item.Name = MAINFORM.AC_DEBTORS_DUE_BALANCE.Name Then
            EXISTFORM = MAINFORM.AC_DEBTORS_DUE_BALANCE
            STATUS = 1
        ElseIf e.Item.Name = MAINFORM.SI_SALES_PRODUCT_SUMMARY.Name Then
            EXISTFORM = MAINFORM.SI_SALES_PRODUCT_SUMMARY
            STATUS = 1
        ElseIf e.Item.Name = MAINFORM.SI_SALES_MOVEMENT_ANALYSIS.Name Then
            EXISTFORM = MAINFORM.SI_SALES_MOVEMENT_ANALYSIS
            STATUS = 1
        ElseIf e.Item.Name = MAINFORM.SI_SALES_FOLLOW_UP.Name Then
            EXISTFORM = MAINFORM.SI_SALES_FOLLOW_UP
            STATUS = 1
        ElseIf e.Item.Name = MAINFORM.SI_INCENTIVE_SUMMARY.Name Then
            EXISTFORM = MAINFORM.SI_INCENTIVE_SUMMARY
            STATUS = 1


        ElseIf e.Item.Name = "INTERNAL_TRANSFER" Then
            Try
                Dim Rpt As New TELVIRIX_Short_Report
                Rpt.Text = "INTERNAL TRANSFER"
                ' Uses the same pending and company filter as the count shown on the tile, so the
                ' list and the count agree.
                Rpt.Query = "Select (Select Name from Master_COMPANY where (select max(company) from rawmaterial_body where vno=sh.vno) =ID)+' (To->) '+(Select Left(Name,10) from Master_Company Where ID=Sh.company) as CName,(Select Phone1  from Master_Account where sh.Account =ID) as Contact,VNo,0 as Balance,'' as Cheque_date,'' as Chequeno,NetAmount ,Remarks6 as chequestatus  from Production_Header  sh Where SH.type='InternalTransfer' AND IsNull(remarks6,'PENDING')='PENDING' and Sh.company=" & Val(MAINFORM.CompanyName.Tag)
                ' The dialog result is not acted on either way.
                If Rpt.ShowDialog() = DialogResult.OK Then

                End If

            Catch ex As Exception
            End Try

        ElseIf e.Item.Name = "ORDER_ALERT" Then
            Try
                Dim Rpt As New TELVIRIX_Short_Report
                Rpt.Text = "ORDER_ALERT"
                Rpt.Query = "Select (Select Name from Master_Account where sh.Account =ID)+'/'+(Select Left(Name,10) from Master_Company Where ID=Sh.company) as CName,(Select Phone1  from Master_Account where sh.Account =ID) as Contact,VNo,0 as Balance,'' as Cheque_date,'' as Chequeno,NetAmount ,Remarks6 as chequestatus  from Salesorder_Header  sh Where IsNull(Remarks6,'PENDING')='PENDING' "
                If Rpt.ShowDialog() = DialogResult.OK Then

                End If

            Catch ex As Exception
            End Try


        End If


        If STATUS = 1 Then
            Try
                MAINFORM.MainPanel.Visible = False
                MAINFORM.RibbonMinMize()
                MAINFORM.ReportQueries()
                ' EXISTFORM is typed Object, so Caption and Name are resolved at run time.
                Dim NewText As String = EXISTFORM.Caption
                Dim TagAS As String = EXISTFORM.Name
                Dim NEW_FORM As Integer = 0
                ' Open documents are matched by caption, and every match is selected; NEW_FORM
                ' records that at least one was found.
                For I = 0 To MAINFORM.DocumentManager1.View.Documents.Count - 1
                    If MAINFORM.DocumentManager1.View.Documents.Item(I).Caption = NewText Then
                        MAINFORM.DocumentManager1.View.Documents.Item(I).Form.Select()
                        NEW_FORM = 1
                    End If
                Next
                ' The report is loaded only when no open document has that caption, which prevents
                ' duplicate tabs.
                If NEW_FORM = 0 Then
                    MAINFORM.RibbonMinMize()
                    MAINFORM.LoadReport(EXISTFORM, NewText, TagAS)

                End If
            Catch ex As Exception
                ' Failures while opening a report are shown to the user, unlike failures while
                ' building the tiles.
                MsgBox(ex.Message)
            End Try

        End If

    End Sub

End Class
