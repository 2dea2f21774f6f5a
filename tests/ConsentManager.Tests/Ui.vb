Module Ui
    ' A button only clicks while its tab is on show, as for a user.
    Sub Click(button As Button)
        Dim page As Control = button
        Do Until TypeOf page Is TabPage
            page = page.Parent
        Loop
        CType(page.Parent, TabControl).SelectedTab = CType(page, TabPage)
        button.PerformClick()
    End Sub

    Function Column(grid As DataGridView, name As String) As String()
        Return grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(name).FormattedValue)).ToArray()
    End Function
End Module
