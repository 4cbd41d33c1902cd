Imports System.IO
''' <summary>
''' The five printers of the program (My.Settings.PRINTER1 to PRINTER5): chosen from the printers installed on
''' this machine, kept in PRINTER_NAME.TXT beside the program (comma separated, as MAINFORM reads it at start)
''' and in My.Settings. A bill format names the printer by its number. A name that is no installed printer
''' prints to the file printer (PrintSupport).
''' </summary>
Public Class PRINTERFORM
    Public ReadOnly Property PrinterFile As String
        Get
            Return Application.StartupPath + "\PRINTER_NAME.TXT"
        End Get
    End Property

    Private ReadOnly Property Boxes As DevExpress.XtraEditors.ComboBoxEdit()
        Get
            Return {PRINTER1, PRINTER2, PRINTER3, PRINTER4, PRINTER5}
        End Get
    End Property

    Private Sub PRINTERFORM_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim names As New List(Of String)
        Try
            For Each p As String In Drawing.Printing.PrinterSettings.InstalledPrinters
                names.Add(p)
            Next
        Catch ex As Exception
        End Try
        Dim current = {My.Settings.PRINTER1, My.Settings.PRINTER2, My.Settings.PRINTER3, My.Settings.PRINTER4, My.Settings.PRINTER5}
        For i = 0 To 4
            Boxes(i).Properties.Items.Clear()
            Boxes(i).Properties.Items.Add("")
            For Each n In names
                Boxes(i).Properties.Items.Add(n)
            Next
            Boxes(i).EditValue = If(current(i), "")
        Next
    End Sub

    ''' <summary>Stores the five names in PRINTER_NAME.TXT and My.Settings.</summary>
    Public Sub SavePrinters()
        Dim v = Boxes.Select(Function(b) Convert.ToString(b.EditValue).Replace(",", " ")).ToArray
        File.WriteAllText(PrinterFile, String.Join(",", v))
        My.Settings.PRINTER1 = v(0) : My.Settings.PRINTER2 = v(1) : My.Settings.PRINTER3 = v(2) : My.Settings.PRINTER4 = v(3) : My.Settings.PRINTER5 = v(4)
        Try
            My.Settings.Save()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BTN_OK_Click(sender As Object, e As EventArgs) Handles BTN_OK.Click
        Try
            SavePrinters()
            DialogResult = Windows.Forms.DialogResult.OK
            Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
