Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Ruby___Item_Editor.ItemEditor
        End Sub
    End Class
End Namespace
