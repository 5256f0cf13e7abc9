''' <summary>
''' Copies each file whose extension passes check_extension from a source folder tree into one save
''' folder on a background worker, then lists each copy beside its source in Form3's grid. DoWork
''' reads load_folder, save_folder and end_state from Module1 rather than from the form's controls.
''' It checks end_state before each file, so Button5 stops a run but keeps what was already copied.
''' Button4 clears that flag before collect_file_main, so a stopped run does not block the next one.
''' Progress and the collected rows come back through the worker's events.
''' </summary>
Public Class Form1
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim folder As String = select_dir("集める対象のフォルダを選択してください")
        ' An empty result leaves the box as it was.
        If folder <> "" Then
            TextBox1.Text = folder
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim folder As String = select_dir("保存先のフォルダを選択してください")
        If folder <> "" Then
            TextBox2.Text = folder
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Form2.ShowDialog()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        end_state = False
        collect_file_main()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        end_state = True
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' Runs on the worker thread: it reads only Module1's variables and hands the rows
        ' (saved name, source path) to RunWorkerCompleted.
        Dim rows As New List(Of String())
        Dim files As String() = GetFilesMostDeep(load_folder, "*")
        For i = 0 To files.Length - 1
            If end_state = True Then
                Exit For
            End If
            If check_extension(get_extension_from_file(files(i))) = True Then
                Dim name As String = pickUP_filename(files(i))
                Dim n As Integer = 0
                ' Clashing names are numbered until one is free: with photo.jpg already saved, n=1
                ' gives photo(1).jpg, and if that exists too, n=2 turns it into photo(2).jpg; 4 is
                ' the length of jpg plus its dot.
                Do While System.IO.File.Exists(System.IO.Path.Combine(save_folder, name))
                    n = n + 1
                    name = rename_file(name, Len(get_extension_from_file(name)) + 1, n)
                Loop
                System.IO.File.Copy(files(i), System.IO.Path.Combine(save_folder, name))
                num_copied_file = num_copied_file + 1
                rows.Add(New String() {name, files(i)})
            End If
            ' This is the integer percent of files walked, copied or not: 3 files report 33, 66,
            ' 100. An empty walk never gets here, so there is no division by zero.
            BackgroundWorker1.ReportProgress((i + 1) * 100 \ files.Length)
        Next
        e.Result = rows
    End Sub

    Private Sub BackgroundWorker1_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        ProgressBar1.Value = e.ProgressPercentage
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ProgressBar1.Visible = False
        ' On failure the rows are never read, and no count or grid is shown.
        If e.Error IsNot Nothing Then
            MessageBox.Show(e.Error.Message)
            Exit Sub
        End If
        MessageBox.Show(num_copied_file & "個のファイルをコピーしました")
        Form3.DataGridView1.Rows.Clear()
        For Each row As String() In e.Result
            Form3.DataGridView1.Rows.Add(row)
        Next
        Form3.Show()
    End Sub
End Class
