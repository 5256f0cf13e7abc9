''' <summary>
''' Holds the shared state and helpers for a file-collecting run. collect_file_main reads the source
''' and destination folders from Form1, stops with a message if either does not exist, and otherwise
''' shows Form1's progress bar and starts its background worker; end_state lets the recursive file
''' walk stop early. make_extension_list turns Form2's checked boxes and free text into a
''' comma-delimited string, add_extension_to_list splits it into extension_arrey and entry, and
''' check_extension then tests against that list, so those three must run in that order. The
''' remaining functions cut names and extensions out of paths and build "(n)" numbered names.
''' </summary>
Module Module1


    Public load_folder As String
    Public save_folder As String
    Public end_state As Boolean 'メイン処理を終了するかの判断

    Public extension As String 'ファイルの種類
    ''' <summary>
    ''' Number of extensions held in extension_arrey, which uses indices 1 to entry; set only by
    ''' add_extension_to_list.
    ''' </summary>
    Public entry As Integer
    Public extension_arrey() As String
    Public num_copied_file As Integer

    Public Sub collect_file_main()
        num_copied_file = 0
        '入力端子から必要な変数の読み込み
        load_folder = Form1.TextBox1.Text
        save_folder = Form1.TextBox2.Text
        'ここにInput機能として、ユーザー入力が無いor正しいフォルダの指定が無い時、メインソースを実行できないようにする
        If Not System.IO.Directory.Exists(load_folder) Then
            MessageBox.Show("対象フォルダが指定されていないか、パスが正しくありません")
            Exit Sub
        ElseIf Not System.IO.Directory.Exists(save_folder) Then
            MessageBox.Show("保存先フォルダが指定されていないか、パスが正しくありません")
            Exit Sub
        Else
            Form1.ProgressBar1.Visible = True
            ' RunWorkerAsync raises InvalidOperationException if the worker is still busy from an
            ' earlier run.
            Form1.BackgroundWorker1.RunWorkerAsync()
        End If

    End Sub

    '//--------ファイル選択ダイアログ表示--------
    Public Function select_dir(ByVal label As String) As String
        Dim bf As New FolderBrowserDialog()
        bf.Description = label
        bf.SelectedPath = "C:"

        Dim rslt As String
        ' Cancelling the dialog yields an empty string, which callers must treat as no selection.
        If bf.ShowDialog() = DialogResult.OK Then
            rslt = bf.SelectedPath
        Else
            rslt = ""
        End If
        bf.Dispose()
        Return rslt
    End Function

    ' //--------カレントディレクトリ内の全てのファイルを再帰的に取得する関数--------
    Public Function GetFilesMostDeep(ByVal stRootPath As String, _
    ByVal stPattern As String) As String()

        'ファイル名のリスト
        Dim strsFiles As New Specialized.StringCollection()

        'メイン処理の終了が指示されている場合は、ここまでのリストを返す。
        If end_state = True Then
            ' strsFiles is still empty here, so Count - 1 is -1 and this yields a zero-length
            ' array; folders entered after end_state is set add nothing, while a call already past
            ' this check still lists its own files.
            Dim strsStopped(strsFiles.Count - 1) As String
            strsFiles.CopyTo(strsStopped, 0)
            Return strsStopped
        End If

        'カレントフォルダにあるファイルを増やす。
        For Each stFile As String In System.IO.Directory.GetFiles(stRootPath, stPattern)
            strsFiles.Add(stFile)
        Next stFile

        'カレントフォルダ以下にある全フォルダを取得し、
        'それぞれに対してこの関数を再帰的に呼び出す。
        For Each stFolder As String In System.IO.Directory.GetDirectories(stRootPath)
            ' A subfolder that cannot be read is skipped, and the walk goes on with the rest.
            Dim strsFilesTmp As String() = Nothing
            Try
                strsFilesTmp = GetFilesMostDeep(stFolder, stPattern)
            Catch ex As UnauthorizedAccessException
            End Try
            If strsFilesTmp Is Nothing = False Then
                strsFiles.AddRange(strsFilesTmp)
            End If
        Next stFolder

        'ファイルパスのリストを返す。
        Dim strsReturn(strsFiles.Count - 1) As String
        strsFiles.CopyTo(strsReturn, 0)
        Return strsReturn
    End Function

    'パスからファイル名を切り出す関数

    Public Function pickUP_filename(ByVal path As String) As String
        Dim i As Integer
        ' Scans backwards from the last character; i counts the characters after the separator.
        ' For "C:\a\b.txt" (length 10) the backslash is hit at i = 5 and Mid(path, 6, 5) gives
        ' "b.txt". A path ending in a separator, or with none, returns "".
        For i = 0 To Len(path) - 1
            If Mid(path, Len(path) - i, 1) = "\" Or Mid(path, Len(path) - i, 1) = System.IO.Path.DirectorySeparatorChar Then
                Return Mid(path, Len(path) - i + 1, i)
            End If
        Next i
        Return ""
    End Function

    '//--------拡張子を取り出す--------

    Public Function get_extension_from_file(ByVal str As String) As String
        Dim i As Integer
        i = Len(str)
        ' Walks left to the last dot. For "b.txt", i goes 5, 4, 3, 2 and Right(str, 3) returns
        ' "txt" without the dot; a name with no dot returns the marker "FOLDER_NAME".
        Do Until Mid(str, i, 1) = "."
            i = i - 1
            If i = 0 Then
                Return "FOLDER_NAME"
            End If
        Loop
        Return Right(str, Len(str) - i)
    End Function

    '//---------拡張子がユーザー選択フォームのリストに合致する場合TRUE---------
    Public Function check_extension(ByVal ext As String) As Boolean
        Dim i As Integer = 1
        ' Compares against indices 1 to entry only; with entry 0 the loop body never runs and the
        ' result is False.
        Do Until i = entry + 1
            If ext = extension_arrey(i) Then
                Return True
            End If
            i = i + 1
        Loop
        Return False
    End Function

    '//---------フォーム２の入力から、ユーザー選択の拡張コマンドリストを作る
    Public Function make_extension_list() As String
        ' Each checked box adds a comma plus its caption, and a closing comma is appended, so
        ' "jpg" and "png" give ",jpg,png,", the shape add_extension_to_list expects.
        Dim list As String = ""
        If Form2.CheckBox1.Checked = True Then
            list = list & "," & Form2.CheckBox1.Text
        End If
        If Form2.CheckBox2.Checked = True Then
            list = list & "," & Form2.CheckBox2.Text
        End If
        If Form2.CheckBox3.Checked = True Then
            list = list & "," & Form2.CheckBox3.Text
        End If
        If Form2.CheckBox4.Checked = True Then
            list = list & "," & Form2.CheckBox4.Text
        End If
        If Form2.CheckBox5.Checked = True Then
            list = list & "," & Form2.CheckBox5.Text
        End If
        If Form2.CheckBox6.Checked = True Then
            list = list & "," & Form2.CheckBox6.Text
        End If
        If Form2.CheckBox7.Checked = True Then
            list = list & "," & Form2.CheckBox7.Text
        End If
        If Form2.CheckBox8.Checked = True Then
            list = list & "," & Form2.CheckBox8.Text
        End If
        If Form2.CheckBox9.Checked = True Then
            list = list & "," & Form2.CheckBox9.Text
        End If
        If Form2.CheckBox10.Checked = True Then
            list = list & "," & Form2.CheckBox10.Text
        End If

        If Form2.CheckBox11.Checked = True Then
            list = list & "," & Form2.CheckBox11.Text
        End If
        If Form2.CheckBox12.Checked = True Then
            list = list & "," & Form2.CheckBox12.Text
        End If
        If Form2.CheckBox13.Checked = True Then
            list = list & "," & Form2.CheckBox13.Text
        End If
        If Form2.CheckBox14.Checked = True Then
            list = list & "," & Form2.CheckBox14.Text
        End If
        If Form2.CheckBox15.Checked = True Then
            list = list & "," & Form2.CheckBox15.Text
        End If

        If Form2.CheckBox16.Checked = True Then
            list = list & "," & Form2.CheckBox16.Text
        End If
        If Form2.CheckBox17.Checked = True Then
            list = list & "," & Form2.CheckBox17.Text
        End If
        If Form2.CheckBox18.Checked = True Then
            list = list & "," & Form2.CheckBox18.Text
        End If
        If Form2.CheckBox19.Checked = True Then
            list = list & "," & Form2.CheckBox19.Text
        End If
        If Form2.CheckBox20.Checked = True Then
            list = list & "," & Form2.CheckBox20.Text
        End If

        If Form2.CheckBox21.Checked = True Then
            list = list & "," & Form2.CheckBox21.Text
        End If
        If Form2.CheckBox22.Checked = True Then
            list = list & "," & Form2.CheckBox22.Text
        End If
        If Form2.CheckBox23.Checked = True Then
            list = list & "," & Form2.CheckBox23.Text
        End If
        If Form2.CheckBox24.Checked = True Then
            list = list & "," & Form2.CheckBox24.Text
        End If
        If Form2.CheckBox25.Checked = True Then
            list = list & "," & Form2.CheckBox25.Text
        End If
        If Form2.CheckBox26.Checked = True Then
            list = list & "," & Form2.CheckBox26.Text
        End If
        ' The free text is added as one item, but any commas typed into it split it into several
        ' items later.
        If Form2.TextBox1.Text <> "" Then
            list = list & "," & Form2.TextBox1.Text
        End If
        ' Without this closing comma the last item would never be stored, since
        ' add_extension_to_list stores an item only on reaching the comma after it.
        list = list & ","
        Return list
    End Function

    Public Sub form2_init()
    End Sub


    '//---------拡張命令リスト文字列を受け取り、それのエントリー数を手に入れる---------
    Public Sub add_extension_to_list(ByVal extension_list As String)

        Dim first_comma As Boolean = True
        Dim i As Integer = 1
        Dim keep As Integer = 1
        Dim number As Integer = 0

        ' Shrinks any earlier list to the single unused slot 0 before new items are added.
        ReDim Preserve extension_arrey(0)
        Do Until i = Len(extension_list) + 1
            '指定した文字に出会うまで増分してゆく
            If Mid(extension_list, i, 1) = "," Then
                If first_comma = False Then
                    number = number + 1
                    ReDim Preserve extension_arrey(number)
                    ' The item runs from keep up to this comma. With ",jpg,png,", the commas at 5
                    ' and 9 store "jpg" and "png", and entry becomes 2. Doubled commas store "".
                    extension_arrey(number) = Trim(Mid(extension_list, keep, i - keep))

                Else
                    ' The first comma only marks where the first item starts; any text before it
                    ' is dropped.
                    first_comma = False
                End If
                keep = i + 1
            End If
            i = i + 1
        Loop
        entry = number
    End Sub

    Public Sub seperate_words(ByVal extension_list As String)
    End Sub

    ''' <summary>
    ''' Scans from the end for the times-th occurrence of cal and returns the number of trailing
    ''' characters up to and including it. For "a(1).txt" and "(" the match is found at i = 6, so 7
    ''' is returned.
    ''' </summary>
    Public Function count_letters_until_cal_appear(ByVal str As String, ByVal cal As String, ByVal times As Integer) As Integer
        Dim n As Integer = 0
        Dim i As Integer = 0

        Do Until n = times
            Do Until StrComp(Mid(str, Len(str) - i, 1), cal) = 0

                i = i + 1

            Loop
            n = n + 1
            i = i + 1
            If i = Len(str) + 1 Then
                '高確率でなんかの勘違い
                Return 0
            End If
        Loop
        Return i
    End Function

    Public Function rename_file(ByVal str As String, ByVal tail As Integer, ByVal addtional_num As Integer) As String
        Dim i As Integer
        ' For addtional_num 1 the counter is inserted before the last tail characters: "a.txt"
        ' with tail 4 becomes "a(1).txt". Otherwise everything from the last "(" is replaced:
        ' "a(1).txt" with tail 4 and number 2 keeps "a", adds "(2)" and ".txt", giving "a(2).txt".
        If addtional_num = 1 Then
            rename_file = Left(str, Len(str) - tail) & "(" & addtional_num & ")" & Right(str, tail)
        Else
            ' Expects the name to already carry a "(n)" counter from an earlier call; the scan
            ' finds its last "(".
            i = count_letters_until_cal_appear(str, "(", 1)

            rename_file = Left(str, Len(str) - i) & "(" & addtional_num & ")" & Right(str, tail)
        End If

    End Function
End Module
