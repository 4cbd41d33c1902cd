' Builds a parameter dialog from Dia_String by hiding every optional panel, then showing and
' labelling each panel a line names. If no line shows a panel, DialogResult becomes OK.
Imports DevExpress.XtraEditors
Partial Public Class MASTER_REPORT2
    Inherits DevExpress.XtraEditors.XtraForm

    Sub LoadDialog()
        Try


            'DIALOGBOXED


            PQuick.Visible = False
            Pfromdate.Visible = False
            Ptodate.Visible = False

            ' Ptextname1 to Ptextname9 are hidden here, and a line can show one again.
            For i As Integer = 1 To 9

                List.Item("Ptextname" + CStr(i)).visible = False

            Next
            Dim st As String() = Dia_String.Split(ControlChars.NewLine)
            ' A string with no separator, such as an empty Dia_String, splits into one element, so
            ' the form closes at once with OK.
            If st.Length - 1 = 0 Then
                Me.DialogResult = DialogResult.OK
                Me.Close()
                Exit Sub
            End If
            Dim st_dia As String()
            Dim c_type As String
            Dim itme As Boolean = False ' when no needs for dialog
            For i As Integer = 0 To st.Length - 1
                st_dia = st(i).ToString.Split("$")
                If st_dia.Length < 4 Then Continue For

                c_type = General_Class.Set_removechar(st_dia(0))

                ' Val gives 0 for non-numeric text, so such a line hides its panel.
                If Val(st_dia(3)) = 0 Then
                    If List.Contains("P" + c_type) Then List.Item("P" + c_type).visible = False
                ElseIf List.Contains("P" + c_type) Then
                    List.Item("P" + c_type).visible = True
                    List.Item("L" + c_type).text = (st_dia(2))
                    List.Item("T" + c_type).AccessibleDescription = st_dia(1).ToString.Replace("আ", "'")
                    itme = True


                End If
            Next
            If itme = False Then Me.DialogResult = DialogResult.OK
        Catch ex As Exception

        End Try
    End Sub
End Class
