''' <summary>
''' The tax report screen MAINFORM opens (Tax Report): the GST return launcher TaxGenerate, which holds the
''' GSTR-1/2/3B, return and e-invoice JSON buttons and the Excel and print export.
''' </summary>
Public Class frmTaxReport
    Inherits TaxGenerate
End Class
