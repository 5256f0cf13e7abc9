' The rules in Module1 that the collection rests on.
Public Class RuleTests
    <Fact>
    Public Sub File_name_is_what_follows_the_last_separator()
        Assert.Equal("photo.jpg", pickUP_filename("C:\a\photo.jpg"))
        Assert.Equal("photo.jpg", pickUP_filename("/tmp/a/photo.jpg"))
        ' A path with no separator yields an empty name, not the whole path.
        Assert.Equal("", pickUP_filename("photo.jpg"))
    End Sub

    <Fact>
    Public Sub Extension_is_what_follows_the_last_dot()
        Assert.Equal("txt", get_extension_from_file("a.b.txt"))
        ' A name with no dot yields the marker FOLDER_NAME in place of an extension.
        Assert.Equal("FOLDER_NAME", get_extension_from_file("README"))
    End Sub

    <Fact>
    Public Sub Rename_numbers_the_plain_name_then_replaces_the_last_number()
        Assert.Equal(7, count_letters_until_cal_appear("photo(2).jpg", "(", 1))
        Assert.Equal("photo(1).jpg", rename_file("photo.jpg", 4, 1))
        Assert.Equal("photo(2).jpg", rename_file("photo(1).jpg", 4, 2))
        ' Only the last bracketed number is replaced; earlier ones stay part of the name.
        Assert.Equal("photo(3)(2).jpg", rename_file("photo(3)(1).jpg", 4, 2))
    End Sub

    <Fact>
    Public Sub New_extension_list_replaces_the_old_one()
        add_extension_to_list(",jpg,png,")
        Assert.Equal(2, entry)
        add_extension_to_list(",gif,")
        ' Each call replaces the list, so entry counts only the newest list's types.
        Assert.Equal(1, entry)
        Assert.True(check_extension("gif"))
        Assert.False(check_extension("jpg"))
    End Sub
End Class
