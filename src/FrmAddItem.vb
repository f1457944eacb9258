''' <summary>
''' Fills the add-item form with starting values: on load it takes the editor window's icon, selects
''' the first item type and passes that type's text to SetDefault, which resets the text boxes and
''' the three named combo boxes inside GroupBox1 according to control name and type.
''' </summary>
Public Class FrmAddItem

    Private Sub FrmAddItem_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Icon = ItemEditor.Icon

        CB_ITEMTYP.SelectedIndex = 0
        ' Runs after SelectedIndex is set, so CB_ITEMTYP.Text already holds the first type's text.
        SetDefault(CB_ITEMTYP.Text)

    End Sub

    Private Sub SetDefault(type As String)
        For Each TB As Control In GroupBox1.Controls
            ' InStr returns 0 when absent, which reads as False, so controls are sorted by whether
            ' ToString contains "TextBox" or "ComboBox"; only GroupBox1's direct children are
            ' visited.
            If InStr(TB.ToString, "TextBox") Then
                Select Case TB.Name
                    Case "TB_ICON", "TB_Name", "TB_Description"
                        TB.Text = Nothing
                    Case "TB_MAXPACK", "TB_Level"
                        TB.Text = "1"
                    Case "TB_PRICE"
                        TB.Text = "4"
                    Case "TB_ID"
                        TB.Text = CItem.GenItemID()
                    Case Else
                        ' When the type text contains "Weapon", TB_HANDED gets "1"; every other
                        ' unlisted text box gets "=".
                        If InStr(type, "Weapon") Then
                            If TB.Name = "TB_HANDED" Then
                                TB.Text = "1"
                            Else
                                TB.Text = "="
                            End If
                        Else
                            TB.Text = "="
                        End If
                End Select
            ElseIf InStr(TB.ToString, "ComboBox") Then
                ' Combo boxes with other names keep their current text.
                Select Case TB.Name
                    Case "CB_GENDER"
                        TB.Text = "Sexless"
                    Case "CB_JOB"
                        If InStr(type, "Weapon") Then
                            TB.Text = "Vagrant"
                        Else
                            TB.Text = "="
                        End If
                    Case "CB_ATKSPEED"
                        TB.Text = "Normal"
                End Select
            End If
        Next
    End Sub

End Class
