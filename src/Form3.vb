''' <summary>
''' Searches the grid's first column for the text in TextBox1, selecting and scrolling to each
''' matching row or showing a message when none matches, and keeps the grid 25 pixels narrower than
''' the form.
''' </summary>
Public Class Form3
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim target_found As Boolean = False
        For i = 0 To DataGridView1.Rows.Count - 1
            If DataGridView1.Item(0, i).Value = TextBox1.Text Then
                DataGridView1.Rows(i).Selected = True
                ' Earlier selections are not cleared, and with several matches the view ends on
                ' the last one.
                DataGridView1.FirstDisplayedScrollingRowIndex = i
                target_found = True
            End If
        Next
        If target_found = False Then
            MessageBox.Show("見つかりませんでした。ファイル名を確認してください")
        End If
    End Sub

    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Form3_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.SizeChanged
        DataGridView1.Width = Me.Width - 25
    End Sub
End Class
