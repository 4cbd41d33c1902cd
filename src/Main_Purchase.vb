''' <summary>
''' The purchase screen MAINFORM.PurchaseGroup opens when SUPERPURCHASE is not AGENCYMART: the
''' frmPurchaseinfo screen, with the names PurchaseGroup sets on it.
''' </summary>
Public Class Main_Purchase
    Inherits frmPurchaseinfo

    ''' <summary>Account ID of the voucher type: the Tag of Salestype.</summary>
    Public Property Salestype_Tag As Object
        Get
            Return Salestype.Tag
        End Get
        Set(value As Object)
            Salestype.Tag = value
        End Set
    End Property

    ''' <summary>Voucher type name with its account ID ("PURCHASE_201"): the Text of Salestype.</summary>
    Public Property Salestype_Text As String
        Get
            Return Salestype.Text
        End Get
        Set(value As String)
            Salestype.Text = value
        End Set
    End Property

    ''' <summary>The voucher type label: its Text is the type's account name, its Tag the table.</summary>
    Public ReadOnly Property BTN_TYPE As Label
        Get
            Return Purchasetype
        End Get
    End Property

    Protected Overrides Sub OnLoad(e As EventArgs)
        ' PurchaseGroup hands the table over only as BTN_TYPE.Tag (and AccessibleName) on this path.
        If String.IsNullOrEmpty(TABLE) Then TABLE = UCase(CStr(If(Purchasetype.Tag, AccessibleName)))
        MyBase.OnLoad(e)
    End Sub

End Class
