' Works around Mono's Windows Forms, compiled in on non-Windows builds: its DataView raises
' ItemAdded again when a row added with AddNew is committed, and its DataGridView appends a row for
' each ItemAdded, so every 增加 would leave empty rows at the end of the grid. After the grid has
' taken an ItemAdded, its rows are rebuilt from bs when it holds more rows than bs.
Partial Class Form1

    Private Sub MonoGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AddHandler CType(BindingContext(bs), CurrencyManager).ListChanged, AddressOf MonoGrid_ListChanged
    End Sub

    Private Sub MonoGrid_ListChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs)
        If e.ListChangedType = System.ComponentModel.ListChangedType.ItemAdded AndAlso DataGridView1.Rows.Count > bs.Count Then bs.ResetBindings(False)
    End Sub

End Class
