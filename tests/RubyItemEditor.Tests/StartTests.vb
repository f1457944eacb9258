Public Class StartTests
    <Fact>
    Public Sub LoadersListTheExampleItemsWithTheirColours()
        OnUiThread(
            Sub()
                Scratch()
                LoadAll()
                ProjectCmn.AddItems()
                Dim Colours As New Dictionary(Of String, Color)
                For Each Row As ListViewItem In Global.Ruby___Item_Editor.My.MyProject.Forms.ItemEditor.ListView1.Items
                    Colours(Row.Text) = Row.BackColor
                Next
                Assert.Equal(8, Colours.Count)
                Assert.Equal(Color.Green, Colours("Leather Set (M)"))
                Assert.Equal(Color.DarkViolet, Colours("Hero Blade"))
                Assert.Equal(Color.DarkViolet, Colours("Shadow Dagger@"))
                Assert.Equal(Color.DeepSkyBlue, Colours("Leather Boots (M)"))
                Assert.Equal(Color.DeepPink, Colours("Silk Gloves (F)"))
                Assert.NotEqual(Color.Green, Colours("Wooden Sword"))
                Assert.NotEqual(Color.DarkViolet, Colours("Wooden Sword"))
            End Sub)
    End Sub
End Class
