''' <summary>
''' Saves the ticked and typed file types as the collection list, then closes.
''' </summary>
Public Class Form2
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        add_extension_to_list(make_extension_list())
        Me.Close()
    End Sub
End Class
