Option Explicit On
''' <summary>
''' アドレス帳の検索ダイアログ。氏名かアドレスに文字列を含む行を選択する
''' </summary>
Public Class frmAddSearch

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Dim li As ListViewItem

        frmAdd.ListView1.BeginUpdate()
        For Each li In frmAdd.ListView1.Items
            ' A row is selected when the search text appears in its name or address column and
            ' deselected otherwise, so earlier selections go. An empty search text matches every
            ' row, because InStr returns 1 for it.
            li.Selected = InStr(li.SubItems(1).Text, Me.txtSearch.Text) > 0 Or InStr(li.SubItems(2).Text, Me.txtSearch.Text) > 0
        Next li
        frmAdd.ListView1.EndUpdate()

        ' F3 in the list steps on from the first match.
        selIndex = 0
        frmAdd.ToolStripStatusLabel1.Text = CStr(frmAdd.ListView1.SelectedItems.Count) & " 件見つかりました"
        If frmAdd.ListView1.SelectedItems.Count > 0 Then
            ' Focusing the first match puts the list's cursor there.
            frmAdd.ListView1.SelectedItems(0).Focused = True
            frmAdd.ListView1.EnsureVisible(frmAdd.ListView1.SelectedIndices(0))
        End If
        frmAdd.ListView1.Select()
        Me.Close()
    End Sub
End Class
