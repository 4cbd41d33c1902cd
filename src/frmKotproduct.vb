''' <summary>
''' Edits one KOT product (a Master_Product row under Root, KOTPRODUCT from MASTER_Kotproduct,
''' with its base price list line): the standard, parcel and line-sale rates the KOT screen
''' charges. IDTxt 0 adds a new product.
''' </summary>
Public Class frmKotproduct
    ''' <summary>
    ''' Root value that marks products as KOT products; it is also the default group.
    ''' </summary>
    Public Root As String = "KOTPRODUCT"

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub frmKotproduct_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The tax list holds non-group accounts that have a tax rate, ordered by that rate.
        TaxTxt.Properties.Items.Clear()
        For Each R As DataRow In Sql_Table("Select Name from Master_Account Where TaxRate Is Not Null And IsNull(IsGroup,0)=0 Order By TaxRate").Rows
            TaxTxt.Properties.Items.Add(R("Name"))
        Next
        Dim ID As Integer = Val(IDTxt.Text)
        ' ID 0 leaves the form blank for a new product.
        If ID = 0 Then Exit Sub
        ' The three rates come from the product's DefaultUnit price-list row. Max folds the
        ' subquery to one value, and Val turns a missing value into 0.
        Dim Dt As DataTable = Sql_Table("Select IsNull(Name,'') as Name,IsNull(ShortName,'') as ShortName,IsNull(Barcode,'') as Barcode,IsNull(Parent,'') as Parent,IsNull(Mrp,0) as Mrp,IsNull((Select Name from Master_Account Where ID=P.Tax),'') as Tax,(Select Max(IsNull(SalesRate,0)) from Master_Pricelist Where ID=P.DefaultUnit) as SalesRate,(Select Max(IsNull(SalesRate1,0)) from Master_Pricelist Where ID=P.DefaultUnit) as SalesRate1,(Select Max(IsNull(SalesRate2,0)) from Master_Pricelist Where ID=P.DefaultUnit) as SalesRate2 from Master_Product P Where ID=@p0", ID)
        If Dt.Rows.Count = 0 Then Exit Sub
        NameTxt.Text = Dt.Rows(0)("Name")
        ShortNameTxt.Text = Dt.Rows(0)("ShortName")
        BarcodeTxt.Text = Dt.Rows(0)("Barcode")
        ' A group already set by the caller is kept.
        If GroupNameTxt.Text = "" Then GroupNameTxt.Text = Dt.Rows(0)("Parent")
        MRPTxt.Text = Val(Dt.Rows(0)("Mrp").ToString)
        TaxTxt.Text = Dt.Rows(0)("Tax")
        SalesRateTxt.Text = Val(Dt.Rows(0)("SalesRate").ToString)
        SalesRate1Txt.Text = Val(Dt.Rows(0)("SalesRate1").ToString)
        SalesRate2Txt.Text = Val(Dt.Rows(0)("SalesRate2").ToString)
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        If NameTxt.Text.Trim = "" Then
            MsgBox("Name Required")
            NameTxt.Focus()
            Exit Sub
        End If
        ' With no group given, the product is placed directly under Root.
        If GroupNameTxt.Text.Trim = "" Then GroupNameTxt.Text = Root
        Dim Tax As Decimal = Sql_Decimal("Select ID from Master_Account Where Name=@p0", TaxTxt.Text)
        Dim ID As Integer = Val(IDTxt.Text)
        If ID = 0 Then
            ' Duplicate names are checked only on insert and only among KOT products.
            If Sql_Decimal("Select Count(*) from Master_Product Where Name=@p0 And Root=@p1", NameTxt.Text.Trim, Root) > 0 Then
                MsgBox("Name Already Exists")
                Exit Sub
            End If
            Sql_Execute("Insert Into Master_Product(Name,Child,Root,Parent,IsGroup,ShortName,Barcode,Description,Tax,Mrp,Status)Values(@p0,@p0,@p1,@p2,0,@p3,@p4,@p0,@p5,@p6,0)", NameTxt.Text.Trim, Root, GroupNameTxt.Text.Trim, ShortNameTxt.Text.Trim, BarcodeTxt.Text.Trim, Tax, Val(MRPTxt.Text))
            ' The new product's ID is read back by name as the highest matching ID.
            ID = Sql_Decimal("Select Max(ID) from Master_Product Where Name=@p0 And Root=@p1", NameTxt.Text.Trim, Root)
            ' Each new product gets one BASE price-list row with quantity 1, and both ProductName
            ' and Product hold the product ID.
            Sql_Execute("Insert Into Master_Pricelist(Type,ProductName,Product,Qty,SalesRate,SalesRate1,SalesRate2,MRPRate)Values('BASE',@p0,@p0,1,@p1,@p2,@p3,@p4)", ID, Val(SalesRateTxt.Text), Val(SalesRate1Txt.Text), Val(SalesRate2Txt.Text), Val(MRPTxt.Text))
            ' Links the product to its BASE row, which the load query and the update below read
            ' through DefaultUnit.
            Sql_Execute("Update Master_Product Set DefaultUnit=(Select Max(ID) from Master_Pricelist Where ProductName=@p0 And Type='BASE') Where ID=@p0", ID)
            ' Storing the ID makes a later save on this form update the row instead of inserting a
            ' new one.
            IDTxt.Text = ID
        Else
            Sql_Execute("Update Master_Product Set Name=@p1,Child=@p1,Description=@p1,Parent=@p2,ShortName=@p3,Barcode=@p4,Tax=@p5,Mrp=@p6 Where ID=@p0", ID, NameTxt.Text.Trim, GroupNameTxt.Text.Trim, ShortNameTxt.Text.Trim, BarcodeTxt.Text.Trim, Tax, Val(MRPTxt.Text))
            ' Rates are written to the price-list row reached through DefaultUnit.
            Sql_Execute("Update Master_Pricelist Set SalesRate=@p1,SalesRate1=@p2,SalesRate2=@p3,MRPRate=@p4 Where ID=(Select DefaultUnit from Master_Product Where ID=@p0)", ID, Val(SalesRateTxt.Text), Val(SalesRate1Txt.Text), Val(SalesRate2Txt.Text), Val(MRPTxt.Text))
        End If
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
