Public Class searchfile
    Public arrey As System.Collections.ArrayList

    'サブディレクトリ内を検索し、
    'すべてのファイルのパスのリストを返す関数
    Public Shared Function GetFilesMostDeep(ByVal stRootPath As String, _
ByVal stPattern As String) As String()

        'ファイルパスのリストを作成する。
        Dim strsFiles As New Specialized.StringCollection()

        'カレントフォルダにあるファイルを増やす。
        For Each stFile As String In System.IO.Directory.GetFiles(stRootPath, stPattern)
            ' Files of this folder come first, then each subfolder's, depth first. A subfolder that
            ' cannot be read is skipped.
            strsFiles.Add(stFile)
        Next stFile

        'カレントフォルダ以下にある全フォルダを取得し、
        'それぞれに対してこの関数を再帰的に呼び出す。
        For Each stFolder As String In System.IO.Directory.GetDirectories(stRootPath)
            ' Unlike Module1.GetFilesMostDeep, there is no end_state check, so this walk cannot be
            ' stopped midway.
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
End Class
