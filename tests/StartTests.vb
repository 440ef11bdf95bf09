Public Class StartTests
    <Fact>
    Public Sub Start_lists_the_set_folders_beside_the_program_numbered()
        New_program_folder("Autumn", "Winter")
        Using form = Start(Press(DialogResult.OK), Apply)
            Dim rows = Listed(form)
            Assert.Equal({"1", "2"}, rows.Select(Function(r) r.Split(" "c)(0)))
            Assert.Equal({"Autumn", "Winter"}, rows.Select(Function(r) r.Split(" "c)(1)).OrderBy(Function(n) n))
        End Using
    End Sub
End Class
