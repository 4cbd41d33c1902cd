' TaxGenerate hosts several report forms inside CPanel and switches between them by each form's
' Name, so each form is created once and re-shown on later clicks. My.Settings.Super_DGV and
' Super_ReportTitle act as shared state: they point at the grid and title of the report chosen
' last, and the Excel export and print preview read them. LoadData turns a General_Settings row
' into two SQL fragments, Invoicevalue and GST_Condition, which the sales, return and e-invoice
' handlers pass to their forms. The form's Load event calls LoadData(0), and the benefit button
' calls LoadData(1), which can change the stored setting. ExportToExcel writes an XML spreadsheet
' through CarlosAg.ExcelXmlWriter, while ExportExcel drives Excel itself through COM interop.
Imports Microsoft.Office.Interop
Imports CarlosAg.ExcelXmlWriter
Public Class TaxGenerate
    ''' <summary>
    ''' SQL subquery text that sums the benefit net amount per voucher when benefit mode is "GST",
    ''' and is empty otherwise.
    ''' </summary>
    Dim Invoicevalue As String = ""
    ''' <summary>
    ''' Extra SQL filter, either " and BF='GST'" or empty, set by LoadData.
    ''' </summary>
    Dim GST_Condition As String = ""
    ''' <summary>
    ''' A new Sales_GSTR1 is built on every click but is only added when CPanel has no child with
    ''' that Name. Every child is hidden first, so only the matched form ends up visible.
    ''' </summary>
    Private Sub Customers_BTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Customers_BTN.Click
        Try
            Dim Val1 As Boolean
            Dim CF As New Sales_GSTR1
            Val1 = False
            CF.Name = "Sales_GSTR1"
            ' Copied when the form is created, and again below onto a form already in CPanel, so a
            ' later benefit-mode change reaches it.
            CF.Invoicevalue = Invoicevalue
            CF.GST_Condition = GST_Condition
            ' A Form must have TopLevel off before it can be added to another control's Controls
            ' collection, or WinForms throws.
            CF.TopLevel = False
            Dim X As Integer = 0
            For X = 0 To CPanel.Controls.Count - 1
                ' K is typed Object so that Invoicevalue, DGV and SubTitle resolve by late
                ' binding; a form lacking them throws at runtime and ends in the Catch.
                Dim K As Object
                CPanel.Controls(X).Hide()
                If CPanel.Controls(X).Name = "Sales_GSTR1" Then
                    K = CPanel.Controls(X)
                    K.Invoicevalue = Invoicevalue
                    K.GST_Condition = GST_Condition
                    ' Shared settings are updated only for an already hosted form, pointing export
                    ' and print at its grid.
                    My.Settings.Super_DGV = K.DGV
                    My.Settings.Super_ReportTitle = K.SubTitle
                    CPanel.Controls(X).Show()
                    Val1 = True
                End If
            Next

            If Val1 = False Then
                CPanel.Controls.Add(CF)
                CF.Show()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' ExportToExcel handles its own errors, so this Catch only guards the call itself.
    ''' </summary>
    Private Sub Excel_BTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Excel_BTN.Click
        Try
            ExportToExcel()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Writes only the visible columns of Super_DGV, with a header row first. Any error is
    ''' shown in a message.
    ''' </summary>
    Public Sub ExportToExcel()
        Try
            Dim S As New SaveFileDialog
            S.Filter = "Excel|*.xls;*.xlsx"
            S.FileName = My.Settings.Super_ReportTitle
            If S.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim book As New Workbook()

                Dim X As Integer, J As Integer
                Dim S1 As String = ""
                Dim cc As WorksheetColumn
                Dim Sheet As Worksheet = book.Worksheets.Add(My.Settings.Super_ReportSheet)
                Dim Row As WorksheetRow = Sheet.Table.Rows.Add()
                ' Average pixel width per column, counting hidden columns too; for example, a
                ' width of 800 over 6 columns gives 133.33, which is stored as 133.
                Dim DColCount As Integer = My.Settings.Super_DGV.Width / My.Settings.Super_DGV.Columns.Count
                For X = 0 To My.Settings.Super_DGV.ColumnCount - 1
                    If My.Settings.Super_DGV.Columns(X).Visible Then
                        cc = New CarlosAg.ExcelXmlWriter.WorksheetColumn()
                        ' FillWeight scales that average, so a default weight of 100 keeps 133,
                        ' and a weight of 150 gives 150 * 0.01 * 133 = 199.5.
                        cc.Width = My.Settings.Super_DGV.Columns(X).FillWeight * 0.01 * DColCount
                        Sheet.Table.Columns.Add(cc)
                        ' Header cells go into the first row in the same visible-column order that
                        ' the data loop uses below.
                        Row.Cells.Add(New WorksheetCell((My.Settings.Super_DGV.Columns(X).HeaderText)))
                    End If
                Next

                For X = 0 To My.Settings.Super_DGV.RowCount - 1
                    Row = Sheet.Table.Rows.Add()
                    For J = 0 To My.Settings.Super_DGV.ColumnCount - 1
                        If My.Settings.Super_DGV.Columns(J).Visible Then
                            Dim C As WorksheetCell
                            ' DBNull values are replaced with "" in the grid itself, so the source
                            ' grid also shows empty strings after export.
                            If IsDBNull(My.Settings.Super_DGV.Rows(X).Cells(J).Value) Then My.Settings.Super_DGV.Rows(X).Cells(J).Value = ""
                            S1 = ""

                            Try
                                ' A column with no Tag throws on ToString, and S1 stays "", so
                                ' that column is written as text.
                                S1 = My.Settings.Super_DGV.Columns(J).Tag.ToString.ToLower
                            Catch ex As Exception
                                S1 = ""
                            End Try

                            ' Any Tag containing "num" after lowercasing, such as "Numeric" or
                            ' "NUM", makes the cell a Number type.
                            If S1.Contains("num") Then
                                C = New WorksheetCell(My.Settings.Super_DGV.Rows(X).Cells(J).Value, DataType.Number)
                            Else
                                C = New WorksheetCell(My.Settings.Super_DGV.Rows(X).Cells(J).Value)
                            End If
                            Row.Cells.Add(C)
                        End If
                    Next
                Next
                ' The workbook is saved as XML Spreadsheet whatever extension was picked in the
                ' filter.
                book.Save(S.FileName)
                MsgBox("Exported")
            Else
                MsgBox("Exported Cancelled")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Writes every column, hidden ones included, into a new Excel instance. Headers go in row 1
    ''' and grid row X goes in Excel row X + 2, because Excel cells are 1-based.
    ''' </summary>
    Sub ExportExcel(ByVal DGV As DataGridView)
        Try

            Dim S As New SaveFileDialog
            S.Filter = "Excel|*.xls;*.xlsx"
            If S.ShowDialog = Windows.Forms.DialogResult.OK Then

                Dim ExcelA As Excel.Application
                Dim ExcelW As Excel.Workbook
                Dim ETSheet As Excel.Worksheet
                Dim missing = System.Reflection.Missing.Value
                Try
                    ExcelA = New Excel.Application
                    ExcelW = ExcelA.Workbooks.Add(missing)
                    ' A new workbook is expected to contain a sheet named "sheet1"; the lookup is
                    ' by that name.
                    ETSheet = CType(ExcelW.Sheets.[Item]("sheet1"), Excel.Worksheet)
                    Dim X As Integer
                    For X = 0 To DGV.Columns.Count - 1
                        Try
                            ETSheet.Cells(1, X + 1) = DGV.Columns(X).HeaderText.ToString()
                        Catch ex As Exception

                        End Try
                    Next
                    ' Bolds row 1 from column 1 through the last grid column.
                    ETSheet.Range(ETSheet.Cells(1, 1), ETSheet.Cells(1, DGV.Columns.Count)).Font.Bold = True
                    For X = 0 To DGV.Rows.Count - 1 'This the slow part
                        For Y As Integer = 0 To DGV.Columns.Count - 1
                            Try
                                ' Each cell is a separate COM call. A Nothing value throws on
                                ' ToString, and that cell is left blank.
                                ETSheet.Cells(X + 2, Y + 1) = DGV.Rows(X).Cells(Y).Value.ToString()
                            Catch ex As Exception

                            End Try
                        Next
                    Next
                Catch ex As Exception
                End Try

                Try
                    ETSheet.SaveAs(S.FileName)
                    MsgBox("Exported")
                Finally
                    ' Runs whether or not SaveAs succeeds; the workbook is closed without saving
                    ' again, and Excel is told to quit before its references are released.
                    ExcelW.Close(False)
                    ExcelA.Quit()
                    releaseObject(ExcelA)
                    releaseObject(ExcelW)
                    releaseObject(ETSheet)
                End Try


            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' ReleaseComObject drops this wrapper's reference to the COM object, and setting obj to
    ''' Nothing clears only this ByVal parameter. GC.Collect sits in Finally so it runs even when
    ''' the release throws.
    ''' </summary>
    Private Sub releaseObject(ByVal obj As Object)
        Try
            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
        Finally
            GC.Collect()
        End Try
    End Sub
    ''' <summary>
    ''' Builds a fresh preview from the shared grid and title on every click, replacing any earlier
    ''' preview rather than reusing it.
    ''' </summary>
    Private Sub Print_BTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Print_BTN.Click
        Try
            Dim pF As New PRINT_Preview_Control
            pF.Name = "Print"
            pF.TopLevel = False
            pF.DGV = My.Settings.Super_DGV
            ' The grid's Name is passed in as the orientation value.
            pF.Orientation = My.Settings.Super_DGV.Name
            pF.printtype = "BTNPREVIEW"
            pF.Button2.Text = My.Settings.Super_ReportTitle
            ' The preview is rendered before the form is placed in CPanel.
            pF.Print_BTN_Click(sender, e, "PREVIEW", "")

            Dim X As Integer
            For X = 0 To CPanel.Controls.Count - 1
                If CPanel.Controls(X).Name = "Print" Then
                    Dim OldPreview As Control = CPanel.Controls(X)
                    ' Exit For follows the removal because the loop bound was fixed at the start,
                    ' and later indexes shift down once an item is removed.
                    CPanel.Controls.RemoveAt(X)
                    OldPreview.Dispose()
                    Exit For
                End If
            Next

            CPanel.Controls.Add(pF)
            ' After the new preview is added, every child is hidden except the one named "Print".
            For X = 0 To CPanel.Controls.Count - 1
                CPanel.Controls(X).Hide()
                If CPanel.Controls(X).Name = "Print" Then
                    CPanel.Controls(X).Show()
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BTN_GstBenfit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_GstBenfit.Click
        LoadData(1)
    End Sub
    ''' <summary>
    ''' id 1 lets the user change the stored benefit mode, and id 0 only reads it. Nothing runs
    ''' unless master_benefit has a 'GST' row.
    ''' </summary>
    Sub LoadData(Optional ByVal id As Integer = 0)
        Try
            If General_Class.SingleInteger("Select count(*) from master_benefit where name='GST'", False) <> 0 Then

                ' Creates the GST_BENEFIT_PRO row if it is missing, so the Update and Select below
                ' always find one row.
                If General_Class.SingleInteger("SELECT COUNT(*) FROM General_Settings where Description='GST_BENEFIT_PRO'", False) = 0 Then General_Class.Cmd_Execute("insert into General_Settings Values('GST_BENEFIT_PRO','','','','')")
                If id = 1 Then
                    Dim P As New PASSWORDFORM
                    If P.ShowDialog = Windows.Forms.DialogResult.OK Then
                        ' The setting changes only when the typed text matches this fixed value;
                        ' otherwise the stored value is read unchanged.
                        If P.TextBox1.Text = "<ADMIN_PASSWORD>" Then
                            If MsgBox("Do You Need List of GST Benefited Only?", vbYesNo) = vbYes Then
                                General_Class.Cmd_Execute("Update General_Settings  set Value1='GST' Where Description='GST_BENEFIT_PRO'")
                            Else
                                General_Class.Cmd_Execute("Update General_Settings  set Value1='' Where Description='GST_BENEFIT_PRO'")

                            End If
                        End If

                    End If
                End If


                ' The button caption shows the stored Value1 and also drives the branch below.
                BTN_GstBenfit.Text = General_Class.SingleString("SELECT Value1 FROM General_Settings where Description='GST_BENEFIT_PRO'")

                If BTN_GstBenfit.Text = "GST" Then
                    ' The subquery refers to SB.VNo, so any query that embeds it must alias its
                    ' voucher table as SB. Decimal(15,0) rounds the sum to a whole number.
                    Invoicevalue = "  (Select Convert(Decimal(15,0),Sum(Netamount)) from GSTR1B Where VNo=SB.VNo And BF='GST' ) "

                    GST_Condition = " and BF='GST'"
                Else
                    Invoicevalue = ""
                    GST_Condition = ""
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub TaxGenerate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadData(0)
    End Sub

    ''' <summary>
    ''' Unlike the sales handler, this one passes neither SQL fragment to its form.
    ''' </summary>
    Private Sub Product_BTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Product_BTN.Click
        Try
            Dim Val1 As Boolean
            Dim CF As New Purchase_GSTR2
            Val1 = False
            ' This Name is the lookup key and must match the string compared inside the loop.
            CF.Name = "Purchase_GSTR1"
            CF.TopLevel = False
            Dim X As Integer = 0
            For X = 0 To CPanel.Controls.Count - 1
                Dim K As Object
                CPanel.Controls(X).Hide()
                If CPanel.Controls(X).Name = "Purchase_GSTR1" Then
                    K = CPanel.Controls(X)
                    My.Settings.Super_DGV = K.DGV
                    My.Settings.Super_ReportTitle = K.SubTitle
                    CPanel.Controls(X).Show()
                    Val1 = True
                End If
            Next

            If Val1 = False Then
                CPanel.Controls.Add(CF)
                CF.Show()
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Same show-or-create pattern for the GSTR3 form, again without the SQL fragments.
    ''' </summary>
    Private Sub Area_BTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Area_BTN.Click
        Try
            Dim Val1 As Boolean
            Dim CF As New Taxsales_GSTR3
            Val1 = False
            CF.Name = "Taxsales_GSTR3"
            CF.TopLevel = False
            Dim X As Integer = 0
            For X = 0 To CPanel.Controls.Count - 1
                Dim K As Object
                CPanel.Controls(X).Hide()
                If CPanel.Controls(X).Name = "Taxsales_GSTR3" Then
                    K = CPanel.Controls(X)
                    My.Settings.Super_DGV = K.DGV
                    My.Settings.Super_ReportTitle = K.SubTitle
                    CPanel.Controls(X).Show()
                    Val1 = True
                End If
            Next

            If Val1 = False Then
                CPanel.Controls.Add(CF)
                CF.Show()
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub BTNReturn_Click(sender As Object, e As EventArgs) Handles BTNReturn.Click
        Try
            Dim Val1 As Boolean
            Dim CF As New GST_Return
            Val1 = False
            CF.Name = "GST_Return"
            CF.Invoicevalue = Invoicevalue
            CF.GST_Condition = GST_Condition
            CF.TopLevel = False
            Dim X As Integer = 0
            For X = 0 To CPanel.Controls.Count - 1
                Dim K As Object
                CPanel.Controls(X).Hide()
                If CPanel.Controls(X).Name = "GST_Return" Then
                    K = CPanel.Controls(X)
                    K.Invoicevalue = Invoicevalue
                    K.GST_Condition = GST_Condition
                    ' Failures while reading DGV or SubTitle are ignored, so the form is still
                    ' shown.
                    Try
                        My.Settings.Super_DGV = K.DGV
                        My.Settings.Super_ReportTitle = K.SubTitle
                    Catch ex As Exception

                    End Try

                    CPanel.Controls(X).Show()
                    Val1 = True
                End If
            Next

            If Val1 = False Then
                CPanel.Controls.Add(CF)
                CF.Show()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TaxGenerate_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' Reapplied on each resize because the panel's size changes.
        Roundshapemod.RoundShape(CPanel, 48)
    End Sub

    ''' <summary>
    ''' Same show-or-create pattern as the return handler, keyed on the Name "E_Invoice", and it
    ''' pushes the current SQL fragments to an existing form.
    ''' </summary>
    Private Sub BTN_E_Invoice_Click(sender As Object, e As EventArgs) Handles BTN_E_Invoice.Click
        Try
            Dim Val1 As Boolean
            Dim CF As New GST_Return_JSON_EInvoice
            Val1 = False
            CF.Name = "E_Invoice"
            CF.Invoicevalue = Invoicevalue
            CF.GST_Condition = GST_Condition
            CF.TopLevel = False
            Dim X As Integer = 0
            For X = 0 To CPanel.Controls.Count - 1
                Dim K As Object
                CPanel.Controls(X).Hide()
                If CPanel.Controls(X).Name = "E_Invoice" Then
                    K = CPanel.Controls(X)
                    K.Invoicevalue = Invoicevalue
                    K.GST_Condition = GST_Condition
                    Try
                        My.Settings.Super_DGV = K.DGV
                        My.Settings.Super_ReportTitle = K.SubTitle
                    Catch ex As Exception

                    End Try

                    CPanel.Controls(X).Show()
                    Val1 = True
                End If
            Next

            If Val1 = False Then
                CPanel.Controls.Add(CF)
                CF.Show()
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
