''' <summary>
''' Edits one room charge (a Master_Product row under Root 'ROOM CHARGES' with its base price list
''' line): standard rate, adjusted rate, persons allowed and the extra-person rate that
''' Master_Room_Charges lists. IDTxt 0 adds a new charge.
''' </summary>
Public Class frmRoomCharges
    ''' <summary>
    ''' New charges are stored under this Root, and the duplicate-name check is limited to it.
    ''' </summary>
    Public Root As String = "ROOM CHARGES"

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub frmRoomCharges_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TaxTxt.Properties.Items.Clear()
        ' Only accounts that have a tax rate and are not groups are offered, ordered by that rate.
        For Each R As DataRow In Sql_Table("Select Name from Master_Account Where TaxRate Is Not Null And IsNull(IsGroup,0)=0 Order By TaxRate").Rows
            TaxTxt.Properties.Items.Add(R("Name"))
        Next
        Dim ID As Integer = Val(IDTxt.Text)
        ' With IDTxt at 0 the fields stay as the caller set them, ready for a new charge.
        If ID = 0 Then Exit Sub
        Dim Dt As DataTable = Sql_Table("Select IsNull(Name,'') as Name,IsNull(ShortName,'') as ShortName,IsNull(Parent,'') as Parent,IsNull(MaxQty,0) as MaxQty,IsNull(Mrp,0) as Mrp,IsNull((Select Name from Master_Account Where ID=P.Tax),'') as Tax,(Select Max(IsNull(SalesRate,0)) from Master_Pricelist Where ID=P.DefaultUnit) as SalesRate,(Select Max(IsNull(Purchaserate,0)) from Master_Pricelist Where ID=P.DefaultUnit) as Purchaserate from Master_Product P Where ID=@p0", ID)
        If Dt.Rows.Count = 0 Then Exit Sub
        NameTxt.Text = Dt.Rows(0)("Name")
        ShortNameTxt.Text = Dt.Rows(0)("ShortName")
        ' A group name already set by the caller is kept in preference to the stored Parent.
        If GroupNameTxt.Text = "" Then GroupNameTxt.Text = Dt.Rows(0)("Parent")
        MaxQtyTxt.Text = Val(Dt.Rows(0)("MaxQty").ToString)
        MRPTxt.Text = Val(Dt.Rows(0)("Mrp").ToString)
        TaxTxt.Text = Dt.Rows(0)("Tax")
        ' The rates are read from the price list line that the product's DefaultUnit points to.
        SalesRateTxt.Text = Val(Dt.Rows(0)("SalesRate").ToString)
        PurchaseRateTxt.Text = Val(Dt.Rows(0)("Purchaserate").ToString)
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        If NameTxt.Text.Trim = "" Then
            MsgBox("Name Required")
            NameTxt.Focus()
            Exit Sub
        End If
        If GroupNameTxt.Text.Trim = "" Then GroupNameTxt.Text = Root
        ' The chosen tax name is turned into its Master_Account ID, which is stored in
        ' Master_Product.Tax.
        Dim Tax As Decimal = Sql_Decimal("Select ID from Master_Account Where Name=@p0", TaxTxt.Text)
        Dim ID As Integer = Val(IDTxt.Text)
        If ID = 0 Then
            ' For a new charge, a name already used under the same Root is refused.
            If Sql_Decimal("Select Count(*) from Master_Product Where Name=@p0 And Root=@p1", NameTxt.Text.Trim, Root) > 0 Then
                MsgBox("Name Already Exists")
                Exit Sub
            End If
            Sql_Execute("Insert Into Master_Product(Name,Child,Root,Parent,IsGroup,ShortName,Tax,MaxQty,Mrp,Status)Values(@p0,@p0,@p1,@p2,0,@p3,@p4,@p5,@p6,0)", NameTxt.Text.Trim, Root, GroupNameTxt.Text.Trim, ShortNameTxt.Text.Trim, Tax, Val(MaxQtyTxt.Text), Val(MRPTxt.Text))
            ' The new product's ID is taken as the highest ID with this name and Root.
            ID = Sql_Decimal("Select Max(ID) from Master_Product Where Name=@p0 And Root=@p1", NameTxt.Text.Trim, Root)
            ' The BASE price list line stores the product ID in both ProductName and Product, with
            ' a quantity of 1.
            Sql_Execute("Insert Into Master_Pricelist(Type,ProductName,Product,Qty,SalesRate,Purchaserate,MRPRate)Values('BASE',@p0,@p0,1,@p1,@p2,@p3)", ID, Val(SalesRateTxt.Text), Val(PurchaseRateTxt.Text), Val(MRPTxt.Text))
            ' DefaultUnit is linked to the newest BASE line for this product, which is the rate
            ' line that the room and booking screens read.
            Sql_Execute("Update Master_Product Set DefaultUnit=(Select Max(ID) from Master_Pricelist Where ProductName=@p0 And Type='BASE') Where ID=@p0", ID)
            ' IDTxt is set so the form now holds the stored charge's ID.
            IDTxt.Text = ID
        Else
            Sql_Execute("Update Master_Product Set Name=@p1,Child=@p1,Parent=@p2,ShortName=@p3,Tax=@p4,MaxQty=@p5,Mrp=@p6 Where ID=@p0", ID, NameTxt.Text.Trim, GroupNameTxt.Text.Trim, ShortNameTxt.Text.Trim, Tax, Val(MaxQtyTxt.Text), Val(MRPTxt.Text))
            ' The rates are updated on whichever price list line DefaultUnit points to.
            Sql_Execute("Update Master_Pricelist Set SalesRate=@p1,Purchaserate=@p2,MRPRate=@p3 Where ID=(Select DefaultUnit from Master_Product Where ID=@p0)", ID, Val(SalesRateTxt.Text), Val(PurchaseRateTxt.Text), Val(MRPTxt.Text))
        End If
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
