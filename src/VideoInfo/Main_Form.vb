Imports ListViewExport

Namespace VideoInfo
Public Class Main_Form
    ''' <summary>
    ''' The chosen path goes into txtFile, which btnCapture_Click uses both as the video to read
    ''' and, without its extension, as the prefix of each picture name.
    ''' </summary>
    Private Sub btnFile_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFile.Click
        Using dlg As New OpenFileDialog
            If dlg.ShowDialog() = DialogResult.OK Then txtFile.Text = dlg.FileName
        End Using
    End Sub

    Private Sub btnCapture_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCapture.Click
        Dim para As New PicParameter
        para.folder = txtFolder.Text
        para.isByTime = rbTime.Checked
        para.times = txtTimes.Text
        para.isByCount = rbCount.Checked
        para.count = numCount.Value

        ' By time, the typed list becomes the capture points. By count, that many points are
        ' spread over the duration in txtTotal. For example, a total of 00:00:04 with a count of 2
        ' gives 0:0:1 and 0:0:2.
        Dim mag As timesMag
        If para.isByTime Then
            mag = New timesMag(para.times)
        Else
            mag = New timesMag(txtTotal.Text, para.count)
        End If

        Dim helper As New FfmpegHelper
        Dim table As New DataTable
        table.Columns.Add("Time")
        table.Columns.Add("Picture")
        Dim name As String = IO.Path.GetFileNameWithoutExtension(txtFile.Text)
        For i As Integer = 0 To mag.Times.Count - 1
            ' Pictures are numbered from 1 in the target folder, so clip.mp4 yields clip_1.jpg,
            ' clip_2.jpg and so on.
            Dim pic As String = IO.Path.Combine(para.folder, name & "_" & (i + 1) & ".jpg")
            ' TakePicture blocks until the tool exits, so captures run one after another on the UI
            ' thread.
            helper.TakePicture(txtFile.Text, mag.Times(i), pic)
            ' Only captures whose file exists get a row, so a failed capture is left out of the
            ' list instead of raising an error.
            If IO.File.Exists(pic) Then table.Rows.Add(mag.Times(i), pic)
        Next
        ListViewDataTableMapper.FillListView(lvPics, table)
    End Sub

    Private Sub btnExport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnExport.Click
        Using dlg As New SaveFileDialog
            dlg.Filter = "CSV (*.csv)|*.csv"
            If dlg.ShowDialog() = DialogResult.OK Then ExportCsv(dlg.FileName)
        End Using
    End Sub

    Friend Sub ExportCsv(ByVal fileName As String)
        Dim table As New DataTable
        ' The export reads back what the list view shows, not the table built during capture.
        ListViewDataTableMapper.FillDataTable(lvPics, table)
        Dim lines As New List(Of String)
        lines.Add(String.Join(",", table.Columns.Cast(Of DataColumn).Select(Function(c) c.Caption)))
        For Each row As DataRow In table.Rows
            lines.Add(String.Join(",", row.ItemArray))
        Next
        IO.File.WriteAllLines(fileName, lines)
    End Sub
End Class
End Namespace
