' Copies tabular data between a ListView and a DataTable, one item per row and one subitem per
' column. FillListView rebuilds the view from the table's captions and cell text, and
' FillDataTable rebuilds the table from the view's headers and item text. Both suppress runtime
' errors, so a failing statement is skipped and the rest still run.
Namespace ListViewExport
    Class ListViewDataTableMapper
        Public Shared Sub FillListView(ByVal listView As ListView, ByVal table As DataTable)
            On Error Resume Next
            ' A Nothing table leaves the view unchanged.
            If Not table Is Nothing Then
                listView.Items.Clear()
                listView.Columns.Clear()
                For i = 0 To table.Columns.Count - 1
                    listView.Columns.Add(table.Columns(i).Caption)
                Next

                For Each dr As DataRow In table.Rows
                    Dim oLvItem As New ListViewItem

                    ' A new item already holds one subitem, so column 0 sets its text and later
                    ' columns are appended.
                    oLvItem.SubItems(0).Text = dr(0).ToString
                    For j = 1 To table.Columns.Count - 1 Step 1
                        oLvItem.SubItems.Add(dr(j).ToString)
                    Next
                    listView.Items.Add(oLvItem)
                Next
                ' Widens each column to fit its header text.
                listView.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
            End If
        End Sub

        Public Shared Sub FillDataTable(ByVal listView As ListView, ByVal table As DataTable)
            On Error Resume Next
            ' The table's old rows and columns are dropped, so its schema always mirrors the view.
            table.Clear()
            table.Columns.Clear()
            Dim i As Integer

            For i = 0 To listView.Columns.Count - 1
                ' Every column is added as String, and cells come back as trimmed text. A header text
                ' already taken gets a default column name and keeps the text as its caption.
                Dim name As String = listView.Columns(i).Text.Trim
                table.Columns.Add(If(table.Columns.Contains(name), "", name), GetType(String)).Caption = name
            Next

            Dim row As DataRow
            For i = 0 To listView.Items.Count - 1
                row = table.NewRow
                For j = 0 To listView.Columns.Count - 1 Step 1
                    ' If an item has fewer subitems than there are columns, the error is skipped
                    ' and that cell stays unset.
                    row(j) = listView.Items(i).SubItems(j).Text.Trim
                Next
                table.Rows.Add(row)
            Next
        End Sub
    End Class
End Namespace
