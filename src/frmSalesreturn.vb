' Declares frmSalesreturn with no members; the import lets OleDb types be named unqualified.
Imports System.Data.OleDb
Public Class frmSalesreturn

End Class
