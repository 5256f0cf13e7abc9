<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' The jobs, driven through the program's own forms as a user drives them, on an X display.
Public Class FormTests
    Implements IDisposable

    ''' <summary>
    ''' Each test instance gets its own random temp tree, which Dispose removes.
    ''' </summary>
    Private ReadOnly root As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
    Private ReadOnly load As String = IO.Path.Combine(root, "load")
    Private ReadOnly save As String = IO.Path.Combine(root, "save")
    Private messages As Integer
    Private lastMessage As String

    ''' <summary>
    ''' The two photo.jpg files in different folders force a name clash, and note.txt has a type the
    ''' tests never choose.
    ''' </summary>
    Public Sub New()
        IO.Directory.CreateDirectory(IO.Path.Combine(load, "sub"))
        IO.Directory.CreateDirectory(save)
        IO.File.WriteAllText(IO.Path.Combine(load, "photo.jpg"), "top")
        IO.File.WriteAllText(IO.Path.Combine(load, "sub", "photo.jpg"), "sub")
        IO.File.WriteAllText(IO.Path.Combine(load, "note.txt"), "text")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Folders a test left at mode 000 would make the recursive delete fail, so access is
        ' restored first.
        Chmod("-R u+rwx", root)
        IO.Directory.Delete(root, True)
    End Sub

    ' Folders the test makes unreadable; as root this holds only without the DAC override
    ' capabilities, which .ci/run drops.
    Private Shared Sub Chmod(ByVal mode As String, ByVal path As String)
        Process.Start("chmod", mode & " " & path).WaitForExit()
    End Sub

    ' Clicks a shown button, closing and counting the message boxes that follow, and pumps
    ' messages until Form1's worker has finished and its completion has run.
    Private Sub ClickAndWait(ByVal button As Button)
        Dim context = Threading.SynchronizationContext.Current
        ' With this context, the worker's progress and completion events are posted to this thread
        ' and run inside the DoEvents loop below; the caller's context is put back afterwards.
        Threading.SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        ' The timer starts before the click, so its ticks also run inside a modal message box's
        ' own loop and close boxes shown during the click itself.
        Dim closer As New Timer With {.Interval = 50}
        AddHandler closer.Tick, Sub()
                                    For Each f As Form In Application.OpenForms
                                        If f.GetType().Name = "MessageBoxForm" Then
                                            messages = messages + 1
                                            ' The box's text is held in a private field and read
                                            ' by reflection; only one box is closed per tick.
                                            lastMessage = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)
                                            f.Close()
                                            Exit For
                                        End If
                                    Next
                                End Sub
        closer.Start()
        button.PerformClick()
        Dim deadline As Date = Now.AddSeconds(30)
        ' A click that starts no worker ends the wait at once, and the 30 second deadline bounds a
        ' run that never finishes.
        Do While selnoza.My.MyProject.Forms.Form1.BackgroundWorker1.IsBusy And Now < deadline
            Application.DoEvents()
        Loop
        closer.Dispose()
        Threading.SynchronizationContext.SetSynchronizationContext(context)
    End Sub

    <Fact>
    Public Sub Collection_copies_the_chosen_type_renames_clashes_and_lists_each_file()
        add_extension_to_list(",jpg,")
        Dim locked As String = IO.Path.Combine(load, "locked")
        IO.Directory.CreateDirectory(locked)
        ' The run is expected to pass over this unreadable folder and still copy both photos.
        Chmod("000", locked)
        With selnoza.My.MyProject.Forms
            .Form1.Show()
            .Form1.TextBox1.Text = load
            .Form1.TextBox2.Text = save
            ClickAndWait(.Form1.Button4)
            ' The second run clashes with the first run's copies, so its two files become
            ' photo(2).jpg and photo(3).jpg.
            ClickAndWait(.Form1.Button4)

            Dim saved As String() = IO.Directory.GetFiles(save).Select(AddressOf IO.Path.GetFileName).ToArray()
            ' Ordinal order puts '(' before '.', so photo(1).jpg sorts ahead of photo.jpg.
            Array.Sort(saved, StringComparer.Ordinal)
            Assert.Equal({"photo(1).jpg", "photo(2).jpg", "photo(3).jpg", "photo.jpg"}, saved)
            Assert.Equal(2, messages)
            ' A count of 2 after two runs means the count covers the last run only.
            Assert.Equal(2, num_copied_file)
            Assert.False(.Form1.ProgressBar1.Visible)
            ' The second run's rows alone, besides the grid's empty new row.
            Dim rows = .Form3.DataGridView1.Rows
            Assert.Equal(3, rows.Count)
            ' The walk order is not fixed, so the names are sorted before they are compared.
            Assert.Equal({"photo(2).jpg", "photo(3).jpg"}, {rows(0).Cells(0).Value, rows(1).Cells(0).Value}.OrderBy(Function(n) n))
            For i = 0 To 1
                ' Each row's saved copy must hold the same text as the source path beside it.
                Assert.Equal(IO.File.ReadAllText(rows(i).Cells(1).Value), IO.File.ReadAllText(IO.Path.Combine(save, rows(i).Cells(0).Value)))
            Next
            .Form3.Close()
            .Form1.Close()
        End With
    End Sub

    <Fact>
    Public Sub Start_with_a_missing_or_unreadable_folder_shows_a_message_and_copies_nothing()
        add_extension_to_list(",jpg,")
        With selnoza.My.MyProject.Forms
            .Form1.Show()
            .Form1.TextBox1.Text = IO.Path.Combine(root, "missing")
            .Form1.TextBox2.Text = save
            ClickAndWait(.Form1.Button4)
            Assert.Equal(1, messages)
            Assert.False(.Form1.ProgressBar1.Visible)
            .Form1.TextBox1.Text = load
            Chmod("000", load)
            ClickAndWait(.Form1.Button4)
            Assert.Equal(2, messages)
            ' The message for an unreadable folder must not be the success message that Form1
            ' shows after a run.
            Assert.DoesNotContain("コピーしました", lastMessage)
            Assert.Empty(IO.Directory.GetFiles(save))
            .Form1.Close()
        End With
    End Sub

    <Fact>
    Public Sub Stop_ends_the_folder_walk()
        ' end_state is shared by every test, so it is cleared before the first walk.
        end_state = False
        Assert.Equal(3, GetFilesMostDeep(load, "*").Length)
        selnoza.My.MyProject.Forms.Form1.Show()
        selnoza.My.MyProject.Forms.Form1.Button5.PerformClick()
        ' Once Button5 has set end_state, the walk is expected to return nothing.
        Assert.Empty(GetFilesMostDeep(load, "*"))
        selnoza.My.MyProject.Forms.Form1.Close()
    End Sub

    <Fact>
    Public Sub File_types_window_chooses_the_types_to_collect()
        With selnoza.My.MyProject.Forms
            .Form2.Show()
            .Form2.CheckBox1.Checked = True
            .Form2.CheckBox3.Checked = True
            .Form2.TextBox1.Text = "psd"
            ClickAndWait(.Form2.Button1)
        End With
        ' The ticked boxes and the typed psd together become the list; gif, neither ticked nor
        ' typed, stays out.
        Assert.True(check_extension("jpg"))
        Assert.True(check_extension("png"))
        Assert.True(check_extension("psd"))
        Assert.False(check_extension("gif"))
    End Sub

    <Fact>
    Public Sub Search_selects_the_row_of_the_file_name()
        With selnoza.My.MyProject.Forms.Form3
            .Show()
            .DataGridView1.Rows.Add("a.jpg", "/x/a.jpg")
            .DataGridView1.Rows.Add("b.jpg", "/y/b.jpg")
            .DataGridView1.ClearSelection()
            .TextBox1.Text = "b.jpg"
            ClickAndWait(.Button1)
            Assert.Equal(0, messages)
            Assert.True(.DataGridView1.Rows(1).Selected)
            Assert.False(.DataGridView1.Rows(0).Selected)
            .Close()
        End With
    End Sub
End Class
