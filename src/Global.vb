Module [Global]

    ' The rotation model opened at start (gm_pat & "\Data\System\GMAP_2012.sys") or from the
    ' GPlates menu.
    Public DefaultRotFile As String
    ' The shapefile last read.
    Public PLATESfileName As String
    ' The reference plate id (the main window's "GPlates Ref_Id" box); 0 = the absolute frame.
    Public Selected_Plate As Integer

    ' Mono's grid loses a block of picked rows part way through its own delete when the current
    ' cell sits in the block, and then fails; so under Mono DELETE on a block (the VGP table, the
    ' animation table) removes the rows from the bound view here, highest first, and the grid's own
    ' delete then finds none picked (Windows' grid deletes the block itself). The current cell is
    ' let go first: were it moved onto the VGP table's new-row line, the rows removed after that
    ' would raise no RowsRemoved and the arrays would keep them.
    Public Sub DeletePickedRows(ByVal grid As DataGridView, ByVal e As KeyEventArgs)
        Dim picked() As Integer
        Dim i As Integer
        If Type.GetType("Mono.Runtime") Is Nothing Or e.KeyCode <> Keys.Delete Or grid.SelectedRows.Count < 2 Then Exit Sub
        ReDim picked(grid.SelectedRows.Count - 1)
        For i = 0 To UBound(picked)
            picked(i) = grid.SelectedRows(i).Index
        Next i
        Array.Sort(picked)
        grid.ClearSelection()
        grid.CurrentCell = Nothing
        For i = UBound(picked) To 0 Step -1
            If Not grid.Rows(picked(i)).IsNewRow Then CType(grid.DataSource, DataView).Delete(picked(i))
        Next i
    End Sub

    ' Mono's grid selects the rows of a row header click but raises no RowHeaderMouseClick or
    ' RowHeaderMouseDoubleClick, so the VGP table and the animation table run theirs from the
    ' grid's mouse clicks through here (Windows' grid raises them itself).
    Public Sub RowHeaderClick(ByVal grid As DataGridView, ByVal e As MouseEventArgs, ByVal handler As DataGridViewCellMouseEventHandler)
        Dim hit As DataGridView.HitTestInfo = grid.HitTest(e.X, e.Y)
        If Type.GetType("Mono.Runtime") IsNot Nothing And hit.Type = DataGridViewHitTestType.RowHeader Then handler(grid, New DataGridViewCellMouseEventArgs(hit.ColumnIndex, hit.RowIndex, e.X - hit.ColumnX, e.Y - hit.RowY, e))
    End Sub

    ' The index of the picked block's last row (Mono lists the rows of a shift-click upward in
    ' another order, so the first picked row is not always the last).
    Public Function LastPickedRow(ByVal grid As DataGridView) As Integer
        Dim row As DataGridViewRow
        LastPickedRow = 0
        For Each row In grid.SelectedRows
            If row.Index > LastPickedRow Then LastPickedRow = row.Index
        Next row
    End Function

End Module
