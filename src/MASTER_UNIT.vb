''' <summary>
''' Maintains rows of the Master_Unit table through a tree of unit names and three text boxes.
''' TreeViewLoad lists each Name under one root node. Selecting a node runs SupplierView, which
''' queries that name and fills the boxes. Save inserts when the ID box reads zero and updates
''' otherwise, then rebuilds the tree; Clear resets the ID to 0, which is how Save and Delete tell a
''' new record from an existing one. With NumLock on, Description typing is rewritten through the
''' MAINFORM.TAMIL lookup, using the shared fields Original, KeyChar and LastTChar.
''' </summary>
Public Class MASTER_UNIT
    ''' <summary>
    ''' Holds the rows from the last SupplierView query; only row 0 is ever read.
    ''' </summary>
    Dim DT As New DataTable
    Dim KeyValue As String
    Dim PartyID As String = ""
    Dim RowIndex As Integer = 0
    Dim PGridRowIndex As Integer = 0
    Dim IdStatus As Boolean = True
    Dim ImageList As ImageList
    ''' <summary>
    ''' Builds each output unit from a growing run of Latin keys held in Original. When the run so
    ''' far is a key in MAINFORM.TAMIL, the text it produced last time (LastTChar) is cut from the
    ''' end of the box and replaced by the longer match. For example, "k" appends map("k"); then "a"
    ''' makes Original "ka", and if "ka" is present, map("k") is removed and map("ka") is appended.
    ''' </summary>
    Private Sub TextKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DescriptionTxt.KeyPress
        ' With NumLock off, the box behaves as a plain text box.
        If My.Computer.Keyboard.NumLock = False Then
            Exit Sub
        End If
        ' A space ends the current run, so the next key starts a new lookup.
        If e.KeyChar = " "c Then
            Original = ""
            Exit Sub
        End If
        Dim Lower As String = "abcdefghijklmnopqrstuvwxyzSLHRN"

        ' Keys outside this set are typed normally and end the current syllable, so the next
        ' mapped key starts a new one after that character.
        If Lower.Contains(e.KeyChar) Then
            Original += e.KeyChar
            KeyChar = e.KeyChar
            ' The typed key is replaced here; the box text itself is rewritten below.
            e.KeyChar = CChar("")
        Else
            LastTChar = e.KeyChar
            Original = ""
            Exit Sub
        End If

        If MAINFORM.TAMIL.Contains(Original) = True Then
            If Original.Length = 1 Then
                sender.Text &= MAINFORM.TAMIL.Item(Original)
                LastTChar = MAINFORM.TAMIL.Item(Original)
            ElseIf sender.Text.Length = 1 Then
                sender.Text = MAINFORM.TAMIL.Item(Original)
                LastTChar = MAINFORM.TAMIL.Item(Original)
            Else

                Dim TT As String = sender.Text

                ' If LastTChar is longer than the current text, Substring throws and the text is
                ' left unchanged, but LastTChar is still updated.
                Try
                    sender.Text = sender.Text.Substring(0, TT.Length - LastTChar.Length) & MAINFORM.TAMIL.Item(Original)
                Catch ex As Exception

                End Try
                LastTChar = MAINFORM.TAMIL.Item(Original)
            End If
        Else
            ' The extended run has no entry, so the run restarts from the last key alone and its
            ' mapping is appended rather than replacing the previous output.
            Original = KeyChar
            sender.Text &= MAINFORM.TAMIL.Item(Original)
            LastTChar = MAINFORM.TAMIL.Item(Original)
        End If


        ' Moves the caret to the end, because setting Text directly would otherwise leave it
        ' elsewhere.
        sender.SelectedText = ""
        sender.SelectionStart = sender.Text.Length

    End Sub
    ''' <summary>
    ''' Leaving the box resets the run, so on return typing starts a fresh lookup.
    ''' </summary>
    Private Sub TName_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles DescriptionTxt.Leave
        Original = ""
    End Sub
    ''' <summary>
    ''' Index 0 is the root icon and index 1 the child icon, matching the ImageIndex values set in
    ''' TreeViewLoad.
    ''' </summary>
    Public Sub SetImageList()
        ImageList = New ImageList
        ImageList.Images.Add(My.Resources.CIcon)
        ImageList.Images.Add(My.Resources.TIcon)
        TreeView.ImageList = ImageList
    End Sub
    ''' <summary>
    ''' Doubles single quotes so a value can sit inside a quoted SQL literal; for example, O'Neil
    ''' becomes O''Neil.
    ''' </summary>
    Private Function SqlText(ByVal Value As String) As String
        Return Replace(Value, "'", "''")
    End Function
#Region "Initial Load"
    Private Sub Master_Purchase_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SetImageList()
        ENABLE("")
        DISABLE()
    End Sub
#End Region
#Region "Save"
    Private Sub Save_Click(sender As Object, e As EventArgs) Handles BTNSave.Click
        ' Name and Qty are required. Description may be empty.
        If NameTxt.Text = "" Or QtyTxt.Text = "" Then
            MsgBox("TRI-AGAIN")
            Exit Sub
        End If
        Dim FLAG As Boolean = False
        ' Clear sets IDTxt to 0, so a cleared form inserts and a form loaded from the tree updates
        ' by ID.
        If Val(IDTxt.Text) <> 0 Then
            ' Name and Description use N'' literals so Unicode text from the Description mapping
            ' is kept; Qty does not.
            FLAG = Cmd_Execute("Update Master_Unit Set Name=N'" & SqlText(NameTxt.Text) & "',Qty='" & SqlText(QtyTxt.Text) & "',Description=N'" & SqlText(DescriptionTxt.Text) & "'  Where ID='" & SqlText(IDTxt.Text) & "'")
        Else
            FLAG = Cmd_Execute("INSERT INTO Master_Unit(Name,Qty,Description) VALUES(N'" & SqlText(NameTxt.Text) & "','" & SqlText(QtyTxt.Text) & "',N'" & SqlText(DescriptionTxt.Text) & "')")
        End If
        If FLAG = True Then
            MsgBox("Stored")
            Clear()
            TreeViewLoad()
            NEWPRODUCT_Click(sender, e)
            ENABLE("")
        End If

    End Sub
#End Region
#Region "TREE VIEW ARRANGE"
    ''' <summary>
    ''' Rebuilds the whole tree on each call. Duplicate names give duplicate nodes, and SupplierView
    ''' then shows the first matching row for any of them.
    ''' </summary>
    Public Sub TreeViewLoad()
        Dim Dt1 As New DataTable
        Dim Dt2 As New DataTable
        TreeView.Nodes.Clear()
        Dim Node As New TreeNode()
        Node.Name = "Master_Unit"
        Node.Text = "Master_Unit"
        Node.ImageIndex = 0
        TreeView.Nodes.Add(Node)
        Dt1 = Get_Datatable("Select Name From Master_Unit")
        For I As Integer = 0 To Dt1.Rows.Count - 1
            Dim ChildNode1 As New TreeNode()
            ChildNode1.Name = Dt1.Rows(I)(0)
            ChildNode1.Text = Dt1.Rows(I)(0)
            ChildNode1.ImageIndex = 1
            TreeView.Nodes.Item(0).Nodes.Add(ChildNode1)
        Next
        TreeView.ExpandAll()
    End Sub
#End Region
#Region "Treeview to form view"
    Public Sub SupplierView()
        Clear()
        Try
            Dim IDNo As Integer = 0
            Dim Ledname As String = ""
            ' Selecting the root node normally finds no row, so Rows(0) throws and the Catch
            ' clears the form.
            DT = Get_Datatable("Select * From Master_Unit Where Name='" & SqlText(TreeView.SelectedNode.Text) & "'")
            IdStatus = False
            IDTxt.Text = DT.Rows(0)("ID").ToString
            IdStatus = True
            NameTxt.Text = DT.Rows(0)("Name")
            QtyTxt.Text = DT.Rows(0)("QTY")
            DescriptionTxt.Text = DT.Rows(0)("Description").ToString
            DISABLE()
            ENABLE("VIEW")
            Exit Sub
        Catch ex As Exception
            Clear()
            ' Restores IdStatus in case the exception came after it was set to False.
            IdStatus = True
        End Try
    End Sub
#End Region
    Dim EDITMODE As Boolean = False
    Public Sub ENABLE(ByVal OPT As String)
    End Sub
    Public Sub Clear()
        EDITMODE = False
        ' Zero marks "no record": Save inserts and Delete refuses.
        IDTxt.Text = 0
        NameTxt.Text = ""
        QtyTxt.Text = ""
        DescriptionTxt.Text = ""
    End Sub
    Public Sub DISABLE()
    End Sub
    Public Sub ENABLE()
    End Sub
#Region "Form Load"
    Private Sub Master_Supplier_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TreeViewLoad()
        Try
            ' Setheaderfont is called twice; its result is applied only when it is not Nothing.
            If Setheaderfont() Is Nothing = False Then
                DescriptionTxt.Font = Setheaderfont()
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region
#Region "Treeview View"
    Private Sub TreeView_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles TreeView.AfterSelect
        Try
            ' While WEditMode is set, selection changes do not reload the boxes, so edited values
            ' are not overwritten.
            If WEditMode = True Then Exit Sub
            SupplierView()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Bound to both KeyDown and KeyUp, so one key press reloads the view twice.
    ''' </summary>
    Private Sub TreeView_KeyUp(sender As Object, e As KeyEventArgs) Handles TreeView.KeyUp, TreeView.KeyDown
        Try
            If WEditMode = True Then Exit Sub
            SupplierView()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TreeView_NodeMouseClick(sender As Object, e As TreeNodeMouseClickEventArgs) Handles TreeView.NodeMouseClick
        Try
            If WEditMode = True Then Exit Sub
            SupplierView()
        Catch ex As Exception

        End Try
    End Sub
#End Region
    Private Sub NEWPRODUCT_Click(sender As Object, e As EventArgs) Handles BTNNEW.Click
        Clear()
        ENABLE()
        ENABLE("NEW")
        NameTxt.Focus()
        EDITMODE = False
    End Sub
#Region "Focus and Default Value 0"
    Private Sub DescriptionTxt_KeyDown(sender As Object, e As KeyEventArgs) Handles DescriptionTxt.KeyDown, QtyTxt.KeyDown, NameTxt.KeyDown
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
            ' An empty box gets "0" on Enter or Tab, including Description.
            If sender.text = "" Then
                sender.text = 0
            End If
            ' Focus moves to NameTxt first, so the Tab sent next lands on the control after
            ' NameTxt in tab order.
            If sender.Name = "DescriptionTxt" Then
                NameTxt.Focus()
            End If
            SendKeys.Send("{Tab}")
        End If
    End Sub
#End Region
#Region "Delete"
    Private Sub BTNDELETE_Click(sender As Object, e As EventArgs) Handles BTNDELETE.Click
        Dim FLAG As Boolean = False
        If CDbl(IDTxt.Text) <> 0 Then
            If MsgBox(NameTxt.Text & " Can I Delete IT?", vbYesNo) = vbYes Then
                FLAG = Cmd_Execute("Delete From Master_Unit Where ID='" & SqlText(IDTxt.Text) & "'")
            End If
        End If
        ' FLAG stays False when the ID is 0 or the user answers No, so both cases show the failure
        ' message.
        If FLAG = False Then
            MsgBox(NameTxt.Text & " Could Not Deleted!")
            Exit Sub
        Else
            MsgBox(NameTxt.Text & " Deleted!")
            Clear()
            DISABLE()
            TreeViewLoad()
            ENABLE("")
        End If
    End Sub
#End Region

    Private Sub Master_Product_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' Each key that reaches this handler clears edit mode first, so edit mode lasts only until
        ' the next key unless that key is Ctrl+E again.
        WEditMode = False
        If My.Computer.Keyboard.CtrlKeyDown = True Then
            If e.KeyCode = Keys.S Then
                Save_Click(sender, e)
            End If
            If e.KeyCode = Keys.N Then
                NEWPRODUCT_Click(sender, e)
                NameTxt.Focus()
            End If
            If e.KeyCode = Keys.E Then
                ' Edit mode can be turned on only while a name is shown.
                If NameTxt.Text <> "" Then
                    WEditMode = True
                End If
            End If
            If e.KeyCode = Keys.D Then
                BTNDELETE_Click(sender, e)
            End If
            If e.KeyCode = Keys.T Then
                TreeView.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Original is the current run of Latin keys, KeyChar is the last mapped key, and LastTChar is
    ''' the text last added to the box, kept so it can be replaced.
    ''' </summary>
    Dim Original As String = ""
    Dim KeyChar As String = ""
    Dim LastTChar As String = ""
    Dim WEditMode As Boolean = False
End Class
