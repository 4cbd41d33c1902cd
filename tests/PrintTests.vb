Imports System.Drawing
Imports DevExpress.XtraBars
Imports LanvaTec
Imports LanvaTec.Tests.Printing

' Printing: bills printed through Set_PrintInfo by their graphic (GUI_Voucher) and text (CUI_Voucher)
' layouts, the format, bill-settings, designer and printer screens, barcode labels. No printer is installed here, so
' printing goes to the file printer (PrintSupport), whose pages the tests find in its Prints folder.
Public Class PrintTests
    ' The sales save hands the bill to Set_PrintInfo, which prints it by the default graphic format.
    <Fact>
    Public Sub ASavedSalesBillPrintsItsPartyLinesAndTotalsOnTheGraphicBill()
        PrintArea.Ready()
        Dim VNo = PrintArea.SaveSale("PRN BUYER", "", 2D, 100D)
        Assert.Equal({"SALES_1_" & VNo}, Program.Prints(Sub() General_Class.Set_PrintInfo("SALES_1", VNo, False, "", 0, "")).ToArray)
        Dim Printed = PrintArea.Printed("SALES_1", VNo)
        Assert.Contains("Party: PRN BUYER", Printed)
        Assert.Contains("PRN RICE", Printed)
        Assert.Contains("2.00", Printed)
        Assert.Contains("Tax: 24.00", Printed)
        Assert.Contains("Net Amount: 224.00", Printed)
    End Sub

    ' A day picked on the sales print list lists that day's bills to print.
    <Fact>
    Public Sub ADayPickedOnTheSalesPrintListListsThatDaysBills()
        PrintArea.Ready()
        Dim VNo = PrintArea.SaveSale("PRN BUYER", "", 1D, 50D)
        Sql_Execute(SqlOnError.Raise, "UPDATE Sales_Header SET Date=@p1 WHERE VNo=@p0", VNo, New Date(2020, 3, 16))
        Using Screen As New frmSalesprint
            Screen.Show()
            Program.Answering(Sub(F)
                                  Dim M = TryCast(F, frmMonthCalender)
                                  If M IsNot Nothing Then M.MCalender.SetDate(New Date(2020, 3, 16)) : M.OK_Button.PerformClick()
                              End Sub, Sub() Session.ClickOn(Program.Controls(Screen).First(Function(C) C.Name = "TDate")))
            Assert.Equal({VNo}, Screen.DGV.Rows.Cast(Of DataGridViewRow).Select(Function(R) CStr(R.Cells(Screen.VNo.Name).Value)).ToArray)
        End Using
    End Sub

    ' The purchase save's print: the purchase layout prints the lines at the purchase rate.
    <Fact>
    Public Sub APurchaseBillPrintsItsLinesAtThePurchaseRate()
        PrintArea.Ready()
        Dim VNo = PrintArea.SavePurchase(5D, 80D)
        Assert.Equal({"PURCHASE_6_" & VNo}, Program.Prints(Sub() General_Class.Set_PrintInfo("PURCHASE_6", VNo, False, "", 0, "")).ToArray)
        Dim Printed = PrintArea.Printed("PURCHASE_6", VNo)
        Assert.Contains("PRN RICE", Printed)
        Assert.Contains("80.00", Printed)
        Assert.Contains("Total Qty: 5.00", Printed)
        Assert.Contains("Net Amount: 448.00", Printed)
    End Sub

    ' Day cash: Print on the day-cash dialog stores the cashier's day and prints its slip.
    <Fact>
    Public Sub DayCashPrintStoresTheDayAndPrintsItsSlip()
        PrintArea.Ready()
        Dim VNo As String = ""
        Dim Docs = Program.Prints(
            Sub() PrintArea.WithDialog(Of DAYCASH)(Sub() Session.Click(Program.MainForm().SI_DAY_CASH_CLEAR),
                                                   Sub(C)
                                                       C.txtuser.SelectedItem = "CASHIER"
                                                       C.tcomments.Text = "PRN COUNTED"
                                                       C.btn_print.PerformClick()
                                                       VNo = C.vno.Text
                                                   End Sub))
        Assert.Equal(1, CInt(Sql_Scalar(SqlOnError.Raise, "SELECT COUNT(*) FROM Daycash_clear WHERE VNo=@p0 AND comments='PRN COUNTED'", VNo)))
        Assert.Equal({"DAYCASH_" & VNo}, Docs.ToArray)
        Dim Slip = PrintArea.Printed("DAYCASH", VNo)
        Assert.Contains("VNo: " & VNo, Slip)
        Assert.Contains(Slip, Function(T) T.EndsWith(": PRN COUNTED"))
    End Sub

    ' Choosing the text format as a default makes the next print of the bill a text bill too.
    <Fact>
    Public Sub TheTextFormatChosenInTextBillPrintsTheNextSalesBillAsText()
        PrintArea.Ready()
        Dim VNo = PrintArea.SaveSale("PRN TEXT BUYER", "", 3D, 100D)
        Try
            Dim F = PrintArea.OpenChild(Of frmSET_CUI_BILL)(Program.MainForm().Menu_Text_Bill)
            F.CBillFor.EditValue = "SALES_1"
            Dim Row = F.DGV.Rows.Cast(Of DataGridViewRow).Single(Function(R) CStr(R.Cells("BNAME").Value) = "SALES_1")
            Row.Cells("BSETDEFAULT").Value = True
            Assert.Contains("Saved", PrintArea.Messages(Sub() F.BTN_OK.PerformClick()))
            F.Close()
            Assert.Contains("SALES_1_" & VNo, Program.Prints(Sub() General_Class.Set_PrintInfo("SALES_1", VNo, False, "", 0, "")))
            ' The file printer keeps a text bill's text beside its pages.
            Dim Text = IO.File.ReadAllText(IO.Directory.GetFiles(PrintSupport.PrintsFolder(), "SALES_1_" & VNo & "_*.txt").Single)
            Assert.Contains("Party: PRN TEXT BUYER", Text)
            Assert.Matches("PRN RICE +3\.00 +100\.00 +336\.00", Text)
            Assert.Contains("Net Amount: 336.00", Text)
        Finally
            Sql_Execute(SqlOnError.Raise, "UPDATE CUI_Page_Settings SET SetDefault=0 WHERE BillFor='SALES_1'")
            PrintArea.CloseAll()
        End Try
    End Sub

    ' A graphic format added in Graphics Bill and made the default is the one the next print uses; the old one
    ' no longer prints.
    <Fact>
    Public Sub AGraphicFormatAddedAndMadeDefaultIsUsedByTheNextPrint()
        PrintArea.Ready()
        Dim VNo = PrintArea.SaveSale("PRN BUYER", "", 1D, 100D)
        Try
            Dim F = PrintArea.OpenChild(Of frmSET_GUI_BILL)(Program.MainForm().Menu_Graphics_Bill)
            F.CBillFor.EditValue = "SALES_1"
            Assert.Contains("Choose Bill For and type a new format name", PrintArea.Messages(Sub() F.BTN_Add.PerformClick()))
            F.TNewName.Text = "PRN WIDE"
            F.BTN_Add.PerformClick()
            For Each R As DataGridViewRow In F.DGV.Rows
                R.Cells("BSETDEFAULT").Value = (CStr(R.Cells("BNAME").Value) = "PRN WIDE")
            Next
            Assert.Contains("Saved", PrintArea.Messages(Sub() F.BTN_OK.PerformClick()))
            F.Close()
            Assert.Equal({"PRN_WIDE_" & VNo}, Program.Prints(Sub() General_Class.Set_PrintInfo("SALES_1", VNo, False, "", 0, "")).ToArray)
        Finally
            Sql_Execute(SqlOnError.Raise, "DELETE FROM GUI_Page_Settings WHERE BillFor='SALES_1' AND BillName='PRN WIDE'")
            Sql_Execute(SqlOnError.Raise, "UPDATE GUI_Page_Settings SET SetDefault=1 WHERE BillFor='SALES_1' AND BillName='SALES_1'")
            PrintArea.CloseAll()
        End Try
    End Sub

    ' The copies and print type saved in Bill Settings are what the next print does.
    <Fact>
    Public Sub BillSettingsCopiesAndPrintTypeAreUsedByTheNextPrint()
        PrintArea.Ready()
        Dim VNo = PrintArea.NewVNo("PRND")
        Try
            Dim Shown = PrintArea.WithDialog(Of frmVoucher_Settings)(Sub() Session.Click(Program.MainForm().Menu_BillSettings),
                Sub(S)
                    S.Billtype.Text = "GUI"
                    S.BILLFOR.SelectedIndex = S.BILLFOR.Items.IndexOf("DAYCASH")
                    Dim Row = S.DGrid.Rows.Cast(Of DataGridViewRow).Single(Function(R) CStr(R.Cells("BNAME").Value) = "DAYCASH")
                    Row.Cells("BCOPY").Value = "2"
                    Session.ClickOn(S.btnSAVE)
                End Sub)
            Assert.Contains("Update Succeed", Shown)
            Assert.Equal(2, Program.Prints(Sub() General_Class.Set_PrintInfo("DAYCASH", VNo, False, "", 0, "")).Count)
            ' A reprint prints one copy whatever the setting.
            Assert.Equal(1, Program.Prints(Sub() General_Class.Set_PrintInfo("DAYCASH", VNo, True, "", 0, "")).Count)
            Sql_Execute(SqlOnError.Raise, "UPDATE GUI_Page_Settings SET Copy=1, Printtype='PreviewOnDialog' WHERE BillFor='DAYCASH' AND BillName='DAYCASH'")
            Dim Previews As New List(Of String)
            Program.Answering(Sub(D)
                                  Previews.Add(D.Text)
                                  D.Close()
                              End Sub, Sub() General_Class.Set_PrintInfo("DAYCASH", VNo, False, "", 0, ""))
            Assert.Equal({"DAYCASH " & VNo}, Previews.ToArray)
        Finally
            Sql_Execute(SqlOnError.Raise, "UPDATE GUI_Page_Settings SET Copy=1, Printtype='Print' WHERE BillFor='DAYCASH' AND BillName='DAYCASH'")
        End Try
    End Sub

    ' A line added in Design Text Bill and saved is printed on the next bill of that format.
    <Fact>
    Public Sub ALineAddedInDesignTextBillIsPrintedOnTheNextBill()
        PrintArea.Ready()
        Dim VNo = PrintArea.SaveSale("PRN BUYER", "", 1D, 100D)
        Dim Page = CLng(Sql_Scalar(SqlOnError.Raise, "SELECT ID FROM CUI_Page_Settings WHERE BillFor='SALES_1' AND BillName='SALES_1'"))
        Try
            Session.Click(Program.MainForm().MENU_Design_Text_BILL)
            Dim F = LanvaTec.My.MyProject.Forms.CUI_Voucher
            Assert.Same(Program.MainForm(), F.MdiParent)
            F.CFormat.EditValue = F.CFormat.Properties.Items.Cast(Of Object).Single(Function(I) CStr(I).EndsWith("#" & Page))
            F.LGrid.Rows.Add("FOOTER", "PRN THANK YOU", "", 0, 0, 48, 9, False, "C")
            Assert.Contains("Saved", PrintArea.Messages(Sub() F.BTN_Save.PerformClick()))
            F.TSampleVNo.Text = VNo
            Dim Previews As New List(Of String)
            Program.Answering(Sub(D)
                                  Previews.Add(D.Text)
                                  D.Close()
                              End Sub, Sub() F.BTN_Preview.PerformClick())
            Assert.Equal({"SALES_1 " & VNo}, Previews.ToArray)
            Assert.Contains("PRN THANK YOU", F.ReportInfo)
            Assert.Contains("PRN THANK YOU", General_Class.Set_Print_CUIReportInfo("SALES_1", VNo, True))
        Finally
            Sql_Execute(SqlOnError.Raise, "DELETE FROM Bill_Layout WHERE PageType='CUI' AND PageID=@p0", Page)
            PrintArea.CloseAll()
        End Try
    End Sub

    ' The printers chosen are stored (PRINTER_NAME.TXT and the settings) and shown when the screen opens again.
    <Fact>
    Public Sub PrintersChosenAreStoredAndShownAgain()
        PrintArea.Ready()
        Dim Before = {LanvaTec.My.MySettings.Default.PRINTER1, LanvaTec.My.MySettings.Default.PRINTER2, LanvaTec.My.MySettings.Default.PRINTER3, LanvaTec.My.MySettings.Default.PRINTER4, LanvaTec.My.MySettings.Default.PRINTER5}
        Dim Seen As String = Nothing
        Try
            Dim Shown = PrintArea.WithDialog(Of PRINTERFORM)(Sub() Session.Click(Program.MainForm().BTNPrinters),
                                                             Sub(P)
                                                                 P.PRINTER2.EditValue = "PRN LABELS"
                                                                 P.BTN_OK.PerformClick()
                                                             End Sub)
            Assert.Contains("Stored Successfully", Shown)
            Assert.Equal("PRN LABELS", LanvaTec.My.MySettings.Default.PRINTER2)
            Assert.Equal("PRN LABELS", IO.File.ReadAllText(IO.Path.Combine(Application.StartupPath, "PRINTER_NAME.TXT")).Split(","c)(1))
            PrintArea.WithDialog(Of PRINTERFORM)(Sub() Session.Click(Program.MainForm().BTNPrinters), Sub(P) Seen = CStr(P.PRINTER2.EditValue))
            Assert.Equal("PRN LABELS", Seen)
        Finally
            LanvaTec.My.MySettings.Default.PRINTER1 = Before(0) : LanvaTec.My.MySettings.Default.PRINTER2 = Before(1) : LanvaTec.My.MySettings.Default.PRINTER3 = Before(2) : LanvaTec.My.MySettings.Default.PRINTER4 = Before(3) : LanvaTec.My.MySettings.Default.PRINTER5 = Before(4)
        End Try
    End Sub

    ' The tax report's Print previews the report shown in its panel (PRINT_Preview_Control), whose Print prints it.
    <Fact>
    Public Sub AReportsPrintPreviewShowsTheReportShownAndPrintsIt()
        PrintArea.Ready()
        Dim F = PrintArea.OpenChild(Of frmTaxReport)(Program.MainForm().SI_Tax_Report)
        Try
            F.Customers_BTN.PerformClick()
            Dim Report = F.CPanel.Controls.OfType(Of Sales_GSTR1).Single
            F.Print_BTN.PerformClick()
            Dim Preview = F.CPanel.Controls.OfType(Of PRINT_Preview_Control).Single
            Assert.True(Preview.Visible)
            Assert.False(Report.Visible)
            Assert.Same(Report.DGV, Preview.Document.Grid)
            Assert.Equal(Report.SubTitle, Preview.Document.Title)
            Assert.NotEmpty(Preview.PreviewCtl.Controls)
            Assert.Equal({Report.SubTitle.Replace(" ", "_")}, Program.Prints(Sub() Preview.BTN_Print.PerformClick()).ToArray)
        Finally
            PrintArea.CloseAll()
        End Try
    End Sub

    ' Barcode labels for the batch lines of a physical-stock entry: one label per unit.
    <Fact>
    Public Sub BarcodeLabelsPrintOnePerUnitOfTheBatchAndNoneWhenNothingIsTicked()
        PrintArea.Ready()
        Session.Click(Program.MainForm().PR_PHYSICAL_STOCK)
        Dim F = Program.MainForm().MdiChildren.OfType(Of Master_Physicalstock2).Last
        Try
            Dim G = F.PGrid
            Dim Row = G.Rows(G.Rows.Add())
            Row.Cells(G.Columns.Cast(Of DataGridViewColumn).First(Function(C) C.Name.ToUpper.EndsWith("PRODUCT")).Index).Value = "PRN RICE"
            Row.Cells(G.Columns.Cast(Of DataGridViewColumn).First(Function(C) C.Name.ToUpper.Contains("BATCH")).Index).Value = "PRNB0001"
            Row.Cells(G.Columns.Cast(Of DataGridViewColumn).First(Function(C) C.Name.ToUpper.Contains("QTY") OrElse C.Name.ToUpper.Contains("QUANTITY")).Index).Value = "3"
            Dim Labels As New List(Of String())
            Dim Shown As List(Of String) = Nothing
            Dim Printed = Program.Prints(Sub() Shown = PrintArea.WithDialog(Of BARCODE_PRINT)(Sub() F.BTNBarcodePrint.PerformClick(),
                Sub(B)
                    B.LGrid.Rows(0).Cells("LPrint").Value = False
                    B.BTN_OK.PerformClick()
                    B.LGrid.Rows(0).Cells("LPrint").Value = True
                    B.BTN_OK.PerformClick()
                    Labels.AddRange(B.Labels)
                End Sub))
            Assert.Contains("No label to print", Shown)
            Assert.Equal(3, Labels.Count)
            Assert.All(Labels, Sub(L) Assert.Equal({"PRN RICE", "PRNB0001"}, L.Take(2).ToArray))
            Assert.StartsWith("Barcode_", Printed.Single)
        Finally
            F.PGrid.Rows.Clear()
            PrintArea.CloseAll()
        End Try
    End Sub
End Class

Namespace Printing
' Bills and vouchers written as the program's own saves write them, and what printing them gives. (In a namespace of
' its own, so its names stay out of the other test files.)
Public Module PrintArea
    Private Serial As Integer

    ' Logged in as ADMIN with no window open.
    Public Sub Ready()
        Dim F = Program.MainForm()
        If F.Menu_Logout.Visibility <> BarItemVisibility.Always OrElse F.Username.Caption <> "ADMIN" Then Session.Login("ADMIN", "admin")
        CloseAll()
    End Sub

    ' Closes every window among MAINFORM's pages; a message a screen shows on closing is answered.
    Public Sub CloseAll()
        Messages(Sub()
                     For Each C In Program.MainForm().MdiChildren
                         C.Close()
                     Next
                     Application.DoEvents()
                 End Sub)
    End Sub

    Public Function NewVNo(ByVal Prefix As String) As String
        Serial += 1
        Return Prefix & Now.ToString("HHmmss") & Serial
    End Function

    ' The account (customer or supplier) of that name, made with the GSTIN given when it is new.
    Public Function Party(ByVal Name As String, ByVal Gstin As String) As Long
        If CLng(Sql_Scalar(SqlOnError.Raise, "SELECT COUNT(*) FROM Master_Account WHERE Name=@p0", Name)) = 0 Then
            Sql_Execute(SqlOnError.Raise, "INSERT INTO Master_Account (Name, FullName, RegisterNo, Address1, City, Pin, AccountType, Partytype) VALUES (@p0,@p0,@p1,'1 Main St','Chennai','600001',1,'CUSTOMER')", Name, Gstin)
        End If
        Return CLng(Sql_Scalar(SqlOnError.Raise, "SELECT MAX(ID) FROM Master_Account WHERE Name=@p0", Name))
    End Function

    Public Function TaxAccount() As Long
        If CLng(Sql_Scalar(SqlOnError.Raise, "SELECT COUNT(*) FROM Master_Account WHERE Name='PRN GST 12%'")) = 0 Then Sql_Execute(SqlOnError.Raise, "INSERT INTO Master_Account (Name, TaxRate, AccountType) VALUES ('PRN GST 12%', 12, 5)")
        Return CLng(Sql_Scalar(SqlOnError.Raise, "SELECT MAX(ID) FROM Master_Account WHERE Name='PRN GST 12%'"))
    End Function

    Public Function Product(ByVal Name As String, ByVal Hsn As String, ByVal Rate As Decimal) As Long
        If CLng(Sql_Scalar(SqlOnError.Raise, "SELECT COUNT(*) FROM Master_Product WHERE Name=@p0", Name)) = 0 Then Sql_Execute(SqlOnError.Raise, "INSERT INTO Master_Product (Name, Package, SalesRate, Barcode) VALUES (@p0,@p1,@p2,'')", Name, Hsn, Rate)
        Return CLng(Sql_Scalar(SqlOnError.Raise, "SELECT MAX(ID) FROM Master_Product WHERE Name=@p0", Name))
    End Function

    ' A sales bill of one line at 12% GST, header and body as the sales save writes them; its number is returned.
    Public Function SaveSale(ByVal PartyName As String, ByVal Gstin As String, ByVal Qty As Decimal, ByVal Rate As Decimal, Optional ByVal ProductName As String = "PRN RICE", Optional ByVal Prefix As String = "PRNS") As String
        Dim VNo = NewVNo(Prefix)
        Dim Taxable = Qty * Rate, Tax = Math.Round(Taxable * 0.12D, 2)
        Sql_Execute(SqlOnError.Raise, "INSERT INTO Sales_Header (VNo, Date, Billingtime, Account, Company, Quantity, TotalItems, Gross, Taxable, Tax, Discount, NetAmount, RoundedPaise, Netcharges, InvoiceValue, CashReceipt, UserName, Distance, TransMode, SVehicle) " &
                      "VALUES (@p0,@p1,@p2,@p3,1,@p4,1,@p5,@p5,@p6,0,@p7,0,0,@p7,@p7,1,120,'1','TN01AB1234')", VNo, Today, Now, Party(PartyName, Gstin), Qty, Taxable, Tax, Taxable + Tax)
        Sql_Execute(SqlOnError.Raise, "INSERT INTO Sales_Body (VNo, Product, Quantity, SalesRate, Gross, DiscountAmount, Taxable, TaxRate, TaxAmount, NetAmount, Tax, Company) VALUES (@p0,@p1,@p2,@p3,@p4,0,@p4,12,@p5,@p6,@p7,1)",
                      VNo, Product(ProductName, "1006", Rate), Qty, Rate, Taxable, Tax, Taxable + Tax, TaxAccount())
        Return VNo
    End Function

    ' A purchase bill of one line at 12% GST, as the purchase save writes it.
    Public Function SavePurchase(ByVal Qty As Decimal, ByVal Rate As Decimal, Optional ByVal PartyName As String = "PRN SUPPLIER", Optional ByVal Gstin As String = "") As String
        Dim VNo = NewVNo("PRNP")
        Dim Taxable = Qty * Rate, Tax = Math.Round(Taxable * 0.12D, 2)
        Sql_Execute(SqlOnError.Raise, "INSERT INTO Purchase_Header (VNo, Date, Account, Company, Quantity, Gross, Tax, NetAmount, InvoiceValue) VALUES (@p0,@p1,@p2,1,@p3,@p4,@p5,@p6,@p6)",
                      VNo, Today, Party(PartyName, Gstin), Qty, Taxable, Tax, Taxable + Tax)
        Sql_Execute(SqlOnError.Raise, "INSERT INTO Purchase_Body (VNo, Product, Quantity, Purchaserate, TaxAmount, NetAmount, Tax, Company, MRPRate, SalesRate) VALUES (@p0,@p1,@p2,@p3,@p4,@p5,@p6,1,@p3,@p3)",
                      VNo, Product("PRN RICE", "1006", Rate), Qty, Rate, Tax, Taxable + Tax, TaxAccount())
        Return VNo
    End Function

    ' The texts of the graphic bill VNo as the program printed it: its pages (Pages, else the last ones it wrote for the
    ' bill in its Prints folder) are, pixel for pixel, those BillFor's default format draws for VNo; the texts are that
    ' format's header, body captions and lines, and footer, filled from the header and body it fetched for VNo.
    Public Function Printed(ByVal BillFor As String, ByVal VNo As String, Optional ByVal Pages As List(Of Image) = Nothing) As List(Of String)
        Dim L = BillLayout.Load("GUI", CLng(Sql_Scalar(SqlOnError.Raise, "SELECT MAX(ID) FROM GUI_Page_Settings WHERE SetDefault=1 AND BillFor=@p0", BillFor)))
        Dim H As DataTable = Nothing, B As DataTable = Nothing
        L.Fetch(VNo, H, B)
        Dim Doc As New BillPrintDocument(L, H, B, VNo)
        Dim Drawn = Doc.RenderPages()
        If Pages Is Nothing Then
            Dim Files = IO.Directory.GetFiles(PrintSupport.PrintsFolder(), Doc.DocumentName.Replace(" ", "_") & "_*_p*.png")
            Dim Last = Files.Max(Function(F) F.Substring(0, F.LastIndexOf("_p")))
            Pages = Files.Where(Function(F) F.StartsWith(Last & "_p")).OrderBy(Function(F) F.Length).ThenBy(Function(F) F).Select(Function(F) Image.FromFile(F)).ToList
        End If
        Assert.Equal(Drawn.Count, Pages.Count)
        For I = 0 To Drawn.Count - 1
            Assert.True(Pixels(Drawn(I)).SequenceEqual(Pixels(Pages(I))), "page " & (I + 1) & " of " & Doc.DocumentName)
        Next
        Dim Cols = L.BodyColumns(B)
        Dim Texts = L.Expand("HEADER", H).Select(Function(It) It.Caption & BillLayout.FieldText(It.Field, H, B)).Concat(Cols.Select(Function(C) C.Caption)).ToList
        For Each R As DataRow In B.Rows
            Texts.AddRange(Cols.Select(Function(C) BillLayout.FieldText(C.Field, H, B, R)))
        Next
        Texts.AddRange(L.Expand("FOOTER", H).Select(Function(It) It.Caption & BillLayout.FieldText(It.Field, H, B)))
        Return Texts
    End Function

    Private Function Pixels(ByVal Page As Image) As Byte()
        Using Bmp As New Bitmap(Page)
            Dim D = Bmp.LockBits(New Rectangle(0, 0, Bmp.Width, Bmp.Height), Imaging.ImageLockMode.ReadOnly, Imaging.PixelFormat.Format32bppArgb)
            Dim Bytes(D.Stride * D.Height - 1) As Byte
            Runtime.InteropServices.Marshal.Copy(D.Scan0, Bytes, 0, Bytes.Length)
            Bmp.UnlockBits(D)
            Return Bytes
        End Using
    End Function

    ' The messages shown while Action ran, each answered Yes (or OK).
    Public Function Messages(ByVal Action As Action) As List(Of String)
        Dim Shown As New List(Of String)
        Program.Answering(Sub(D)
                              If Session.MessageText(D) Is Nothing Then Exit Sub
                              Shown.Add(Session.MessageText(D))
                              Dim Buttons = Program.Controls(D).OfType(Of Button).ToList
                              Dim Pressed = Buttons.FirstOrDefault(Function(B) B.Text.Replace("&", "") = "Yes")
                              If Pressed Is Nothing Then Pressed = Buttons.FirstOrDefault(Function(B) B.Text.Replace("&", "") = "OK")
                              If Pressed Is Nothing Then Pressed = Buttons.First
                              Pressed.PerformClick()
                          End Sub, Action)
        Return Shown
    End Function

    ' Runs Action; the dialog of type T it opens is handed to Fill and closed after it (a failure in Fill fails the
    ' test instead of leaving the dialog open). The messages shown are returned.
    Public Function WithDialog(Of T As Form)(ByVal Action As Action, ByVal Fill As Action(Of T)) As List(Of String)
        Dim Failure As Exception = Nothing
        Dim Shown = Messages(Sub() Program.Answering(Sub(D)
                                                         Dim F = TryCast(D, T)
                                                         If F Is Nothing Then Exit Sub
                                                         Try
                                                             Fill(F)
                                                         Catch ex As Exception
                                                             Failure = ex
                                                         Finally
                                                             If F.Visible Then F.Close()
                                                         End Try
                                                     End Sub, Action))
        If Failure IsNot Nothing Then Throw New Exception("In " & GetType(T).Name & ": " & Failure.Message, Failure)
        Return Shown
    End Function

    ' Clicks the ribbon item and returns the MDI child of type T it opened.
    Public Function OpenChild(Of T As Form)(ByVal Item As BarItem) As T
        Session.Click(Item)
        Return Program.MainForm().MdiChildren.OfType(Of T).Last
    End Function
End Module
End Namespace
