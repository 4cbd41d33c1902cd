Imports System.Data.OleDb
Imports System.Math
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Partial Public Class Master_Physicalstock
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub ASSINGNULLVALUE(ByVal I As Integer, ByVal COLNAME As String)
        Dim Trk As Boolean = False
        Dim NEGID As Integer
        ' A cell counts as empty when its Tag is Nothing, DBNull, or any value whose Val is 0. A
        ' non-numeric Tag, including an earlier "Null" marker, is therefore treated as empty
        ' again.
        If PGrid.Rows(I).Cells(COLNAME).Tag Is Nothing Then Trk = True
        If Not Trk Then If IsDBNull(PGrid.Rows(I).Cells(COLNAME).Tag) Then Trk = True
        If Not Trk Then If Val(PGrid.Rows(I).Cells(COLNAME).Tag) = 0 Then Trk = True
        If Trk Then
            PGrid.Rows(I).Cells(COLNAME).Tag = "Null"
            If COLNAME = "TAX" Then
                'IF THE EMPTY CELL IS COMES UNDER TAX COLUMN,JUST CHECK WHETHER TAX NONE IS AVAIALABLE  OR NOT
                'IF AVAILABLE IT WILL CONSIDER TAX NONE ID THUS NO NEED TO BOTHER 0 VALUE 
                NEGID = General_Class.SingleInteger("SELECT ID FROM MASTER_account WHERE accounttype=50 AND TAXRATE=0", False)
                ' Comparing an Integer with Nothing means comparing it with 0, so an account ID of
                ' 0 also keeps the "Null" marker.
                If NEGID = Nothing Then
                    PGrid.Rows(I).Cells(COLNAME).Tag = "Null"
                Else
                    PGrid.Rows(I).Cells(COLNAME).Tag = General_Class.SingleInteger("SELECT ID FROM MASTER_account WHERE accounttype=50 AND TAXRATE=0", False)
                End If
            End If
        End If
    End Sub
    Public Sub AssignInfo(ByVal I As Integer)
        'ON SAVING PROCESS WE NEED TO ASSIGN THE VALUES TO THE EMPTY COLUMNS MANUALLY
        ASSINGNULLVALUE(I, "TAX")
        ASSINGNULLVALUE(I, "FreeProduct")
        ASSINGNULLVALUE(I, "BatchNo")
        ' Only DBNull becomes 0. A Nothing or blank value is left unchanged.
        If IsDBNull(PGrid.Rows(I).Cells("FreeProductQty").Value) Then PGrid.Rows(I).Cells("FreeProductQty").Value = 0
    End Sub
End Class
