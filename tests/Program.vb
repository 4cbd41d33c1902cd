Imports System.Windows.Forms

' Runs the program's own code the way its start does, and answers the dialogs it opens as a user would.
Public Module Program

    ' The default MAINFORM instance that the program's start shows (My.Forms.MAINFORM), shown and loaded.
    Public Function MainForm() As LanvaTec.MAINFORM
        Dim F As LanvaTec.MAINFORM = LanvaTec.My.MyProject.Forms.MAINFORM
        If Not F.Visible Then
            F.Show()
            Application.DoEvents()
        End If
        Return F
    End Function

    ' Runs Action; each modal dialog that opens meanwhile is handed to Answer, which fills it in and closes it.
    Public Sub Answering(ByVal Answer As Action(Of Form), ByVal Action As Action)
        Dim Seen As New HashSet(Of Form)
        Dim Clock As New Timer With {.Interval = 150}
        AddHandler Clock.Tick, Sub()
                                   For Each F As Form In Application.OpenForms.Cast(Of Form).ToList()
                                       If F.Modal AndAlso F.Visible AndAlso Seen.Add(F) Then Answer(F)
                                   Next
                               End Sub
        Clock.Start()
        Try
            Action()
        Finally
            Clock.Stop()
            Clock.Dispose()
        End Try
    End Sub

    ' Presses the button of a message box or dialog that shows the given text.
    Public Sub Press(ByVal F As Form, ByVal Caption As String)
        For Each B As Button In Controls(F).OfType(Of Button)()
            If B.Text.Replace("&", "") = Caption Then B.PerformClick() : Exit Sub
        Next
        Throw New InvalidOperationException("No button " & Caption & " on " & F.Text)
    End Sub

    Public Function Controls(ByVal Parent As Control) As IEnumerable(Of Control)
        Return Parent.Controls.Cast(Of Control).SelectMany(Function(C) {C}.Concat(Controls(C)))
    End Function
End Module
