' Keeps an address book of name and address pairs in address.txt beside the application, shows it
' in ListView1, and lets the user import from vCard, add, edit, delete, sort and save entries.
' Load restores the window place, size and column widths from the registry settings written at
' close, then fills the list from the file; save writes the list back in its current row order.
' Add and edit exchange values with the frmAddEdit2 dialog through the shared addExecMode,
' addExecName and addExecAddress variables. addTypeGet classifies each address into the type text
' and icon of a row. EditFlag records unsaved changes so that closing can offer to save.
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions

Public Class frmAddEdit
    'メモリー上エリア
    Private EditFlag As Short
    ''' <summary>
    ''' The comparer attached to ListView1; each header click changes its Column and Order and then
    ''' re-sorts.
    ''' </summary>
    Private listViewItemSorter As ListViewItemComparer
    ''' <summary>
    ''' Last sorted column, or -1 before any sort, so the first click on any header starts
    ''' ascending.
    ''' </summary>
    Private svColumn As Integer

    ''' <summary>
    ''' Position, size and the name and address column widths are stored only while the window is in
    ''' normal state, so a maximised or minimised close keeps the earlier values. Keys sit under the
    ''' assembly name and section Settings, matching what Load reads.
    ''' </summary>
    Private Sub frmAddEdit_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        '終了処理を行う
        If Me.WindowState = FormWindowState.Normal Then
            SaveSetting(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, "Settings", "AddressX", CStr(Me.Location.X))
            SaveSetting(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, "Settings", "AddressY", CStr(Me.Location.Y))
            SaveSetting(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, "Settings", "AddressHeight", CStr(Me.Height))
            SaveSetting(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, "Settings", "AddressWidth", CStr(Me.Width))

            SaveSetting(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, "Settings", "AddressCol1", CStr(Me.ListView1.Columns(1).Width))
            SaveSetting(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, "Settings", "AddressCol2", CStr(Me.ListView1.Columns(2).Width))
        End If
    End Sub

    Private Sub frmAddEdit_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Yes saves first, which clears EditFlag, so the Close call that follows does not prompt
        ' again. No lets the close go ahead unsaved. Cancel sets e.Cancel and keeps the form open.
        If Me.EditFlag = 1 Then
            Select Case MsgBox("データが更新されています。" & vbCr & "保存しますか？", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question, "確認")
                Case MsgBoxResult.Yes
                    Call 保存SToolStripMenuItem_Click(sender, e)
                    Me.Close()
                Case MsgBoxResult.No
                Case Else
                    e.Cancel = True
                    Exit Sub
            End Select
        End If

    End Sub

    Private Sub frmAddEdit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim i As Integer
        ' Each setting reads as an empty string when it was never stored, so a first run keeps the
        ' designer size and place.
        Dim x As String = VB.GetSetting(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, "Settings", "AddressX", "")
        Dim y As String = VB.GetSetting(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, "Settings", "AddressY", "")
        Dim nHeight As String = VB.GetSetting(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, "Settings", "AddressHeight", "")
        Dim wWidth As String = VB.GetSetting(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, "Settings", "AddressWidth", "")

        'リストビューのカラム幅を復元
        Dim AddressCol1 As String = VB.GetSetting(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, "Settings", "AddressCol1", "")
        Dim AddressCol2 As String = VB.GetSetting(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, "Settings", "AddressCol2", "")

        ' Y is read only when X is present; the close handler always writes the two together.
        ' The stored place holds only if the form is not centred on its parent after Load.
        If x <> "" Then Me.StartPosition = FormStartPosition.Manual : Me.Location = New System.Drawing.Point(CInt(x), CInt(y))
        If nHeight <> "" Then Me.Height = CInt(nHeight)
        If wWidth <> "" Then Me.Width = CInt(wWidth)

        ' Column 2 width is restored whenever column 1 is stored, since the close handler writes
        ' both. Column 3, holding the type text, is hidden by width 0 only in this branch.
        If AddressCol1 <> "" Then
            Me.ListView1.Columns(1).Width = CInt(AddressCol1)
            Me.ListView1.Columns(2).Width = CInt(AddressCol2)
            Me.ListView1.Columns(3).Width = 0
        End If

        ''リストビューのソートを初期化
        Me.listViewItemSorter = New ListViewItemComparer
        With Me.listViewItemSorter
            ' One string mode for each of the four columns. The same comparer object is reused by
            ' every later sort.
            .ColumnModes = New ListViewItemComparer.ComparerMode() _
                {ListViewItemComparer.ComparerMode.String, _
                 ListViewItemComparer.ComparerMode.String, _
                 ListViewItemComparer.ComparerMode.String, _
                 ListViewItemComparer.ComparerMode.String}
        End With
        Me.ListView1.ListViewItemSorter = listViewItemSorter
        svColumn = -1 '前回のソート列を初期化

        ' Publishes this form in the shared frmAdd variable so code outside this class can reach
        ' it.
        frmAdd = Me

        '共通のツールバーをロード
        Call toolbarName2Set()
        ' toolbarName2 is indexed by item position, so it must hold an entry for every toolbar
        ' item. An empty caption leaves the display style as designed; a non-empty one shows image
        ' and text at width 50.
        For i = 0 To Me.ToolStrip1.Items.Count - 1

            Me.ToolStrip1.Items.Item(i).Text = toolbarName2(i)

            If toolbarName2(i) <> "" Then
                Me.ToolStrip1.Items.Item(i).DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
                Me.ToolStrip1.Items.Item(i).Width = 50
            End If
            Me.ToolStrip1.Items.Item(i).Height = 38
        Next i

        Dim strPath As String = System.IO.Path.Combine(AppPath, "address.txt")
        If File.Exists(strPath) Then

            ' Code page 932 is Shift-JIS, the same encoding the save handler writes, so the file
            ' reads back as written.
            Dim sr As StreamReader = New StreamReader(strPath, System.Text.Encoding.GetEncoding(932))

            Me.ListView1.BeginUpdate()
            ' Counts the rows added in this loop and is used to reach the row just added.
            Dim idx As Integer = 0
            Try
                Do While sr.Peek() > -1
                    Dim strLine
                    Dim elm
                    strLine = sr.ReadLine()
                    ' Blank lines and lines starting with # are skipped. Split with limit 2 cuts
                    ' only at the first comma, so the address comes first and the name keeps any
                    ' further commas: 09012345678,Taro, Jr. gives address 09012345678 and name
                    ' Taro, Jr. Each kept line needs at least one comma, since elm(1) is read.
                    If strLine <> "" And Mid$(CStr(strLine), 1, 1) <> "#" Then
                        elm = Split(strLine, ",", 2)
                        ' Sub-item order is fixed: column 1 name, column 2 address, column 3 type
                        ' text. Save and the other handlers index these columns directly.
                        Me.ListView1.Items.Add(New ListViewItem(New String() {""}))
                        Me.ListView1.Items.Item(idx).SubItems.Add(elm(1))
                        Me.ListView1.Items.Item(idx).SubItems.Add(elm(0))
                        Dim adrType As String
                        adrType = addTypeGet(elm(0))
                        If adrType = "cell" Then
                            Me.ListView1.Items.Item(idx).SubItems.Add("cell")
                            Me.ListView1.Items.Item(idx).ImageIndex = 8
                        ElseIf adrType = "email" Then
                            Me.ListView1.Items.Item(idx).SubItems.Add("email")
                            Me.ListView1.Items.Item(idx).ImageIndex = 9
                        Else
                            Me.ListView1.Items.Item(idx).SubItems.Add("")
                        End If
                        idx += 1
                    End If
                Loop
            Finally
                ' Runs in Finally so the reader is closed and the batch update ended even when
                ' reading throws.
                sr.Close()
                Me.ListView1.EndUpdate()
            End Try

            If Me.ListView1.Items.Count > 0 Then
                Me.ListView1.Items(0).Selected = True
            End If
        End If

        Me.ToolStripStatusLabel2.Text = CStr(Me.ListView1.Items.Count) & " 件　　"
        ' Filling the list from the file is not an edit, so EditFlag is reset.
        Me.EditFlag = 0

    End Sub

    ''' <summary>
    ''' Returns cell, email or an empty string. The patterns are not anchored, so text holding 090,
    ''' 080 or 070 followed by eight digits anywhere is cell, e.g. 09012345678. Written with
    ''' hyphens, as 090-1234-5678, it misses the digit run and, lacking an @, returns empty.
    ''' Mail-shaped text is cell when it contains one of the four listed domains, and email
    ''' otherwise.
    ''' </summary>
    Private Function addTypeGet(ByVal parAddress As String) As String
        Dim addTypeGetRet As String = ""

        If Regex.IsMatch(parAddress, "090\d{8}", RegexOptions.Compiled) Or _
           Regex.IsMatch(parAddress, "080\d{8}", RegexOptions.Compiled) Or _
           Regex.IsMatch(parAddress, "070\d{8}", RegexOptions.Compiled) Then
            addTypeGetRet = "cell"

        ElseIf Regex.IsMatch(parAddress, "(([\w|\!\#\$\%\'\=\-\^\`\\\|\~\[\{\]\}\+\*\.\?\/]+)\@(\w+([-.]\w+)*\.\w+([-.]\w+)*))", RegexOptions.Compiled) Then
            If InStr(parAddress, "docomo.ne.jp") > 0 Then
                addTypeGetRet = "cell"
            ElseIf InStr(parAddress, "ezweb.ne.jp") > 0 Then
                addTypeGetRet = "cell"
            ElseIf InStr(parAddress, "vodafone.ne.jp") > 0 Then
                addTypeGetRet = "cell"
            ElseIf InStr(parAddress, "softbank.ne.jp") > 0 Then
                addTypeGetRet = "cell"
            Else
                addTypeGetRet = "email"
            End If
        End If

        Return addTypeGetRet
    End Function

    ''' <summary>
    ''' Writes one line per row, in current display order, as address, comma, name, which is the
    ''' order load splits on. The file is replaced, not appended to. Type and icon are not stored,
    ''' since load derives them again from the address. Clearing EditFlag stops the close prompt.
    ''' </summary>
    Private Sub 保存SToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 保存SToolStripMenuItem.Click
        Dim listX As ListViewItem
        Dim strSave As String = ""
        Dim outFile As String

        Me.ToolStripStatusLabel1.Text = ""
        For Each listX In Me.ListView1.Items
            strSave = strSave & listX.SubItems(2).Text & "," & listX.SubItems(1).Text & vbCrLf
        Next listX
        outFile = System.IO.Path.Combine(AppPath, "address.txt")
        Dim swb As New StreamWriter(outFile, False, System.Text.Encoding.GetEncoding(932))
        swb.Write(strSave)
        swb.Close()
        Me.EditFlag = 0
    End Sub

    ''' <summary>
    ''' Reads a vCard file line by line and adds each phone or mail entry that qualifies, paired
    ''' with the most recent N name. The status count is refreshed at the end.
    ''' </summary>
    Private Sub VCardをインポートIToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VCardをインポートIToolStripMenuItem.Click

        Dim i As Integer
        Dim strView As String = ""
        Dim filPath As String
        Dim strLine As String
        Dim elm, elmX
        Dim flgImport As Boolean
        Dim lq As ListViewItem


        Me.ToolStripStatusLabel1.Text = ""
        frm1.OpenFileDialog1.Filter = "vCardファイル (*.vcf)|*.vcf"
        If frm1.OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub

        ' Set as soon as a file is chosen, even if no line ends up imported.
        Me.EditFlag = 1

        ''選択されたファイル名表示
        filPath = frm1.OpenFileDialog1.FileName

        Me.ListView1.BeginUpdate()
        Dim sr As StreamReader = New StreamReader(filPath, System.Text.Encoding.GetEncoding(932))
        Do While sr.Peek() > -1
            strLine = sr.ReadLine()
            flgImport = False
            ' Lines without a colon are ignored. Only the text between the first and second colon
            ' becomes the value.
            If strLine = "" Or InStr(1, strLine, ":") = 0 Then
            Else
                elmX = Split(strLine, ":")
                Dim strKey As String = CStr(elmX(0))
                Dim strValue As String = CStr(elmX(1))

                ' The N key is compared case-insensitively and its parts are joined without
                ' separators, so N:Yamada;Taro;;; gives YamadaTaro. strView keeps that name for
                ' the following lines until the next N line, and is empty before the first one.
                If strKey.ToUpper = "N;CHARSET=SHIFT_JIS" Or strKey.ToUpper = "N" Then
                    elm = Split(strValue, ";")
                    strView = ""
                    For i = 0 To UBound(elm)
                        strView = strView + elm(i)
                    Next
                End If

                ' The keys below are compared exactly and case-sensitively, so a key with extra
                ' parameters such as TEL;CELL;VOICE is caught only by the digit-run test further
                ' down.
                If strKey = "TEL;CELL" Then
                    '携帯の電話番号だった場合
                    flgImport = True
                End If
                If strKey = "EMAIL;INTERNET" And strValue <> "" Then
                    '携帯のアドレスだった場合
                    flgImport = True
                End If
                If strKey = "EMAIL;CELL" And strValue <> "" Then
                    '携帯のアドレスだった場合
                    flgImport = True
                End If
                If strKey = "TEL;PREF;CELL" Then
                    '携帯の電話番号だった場合
                    flgImport = True
                End If
                If strKey = "EMAIL;PREF;CELL" Then
                    '携帯のアドレスだった場合
                    flgImport = True
                End If

                ' A value holding 090, 080 or 070 followed by eight digits is imported whatever
                ' its key.
                If Regex.IsMatch(strValue, "090\d{8}", RegexOptions.Compiled) Or Regex.IsMatch(strValue, "080\d{8}", RegexOptions.Compiled) _
                    Or Regex.IsMatch(strValue, "070\d{8}", RegexOptions.Compiled) Then
                    ''携帯の電話番号仮想アドレスの場合
                    flgImport = True
                End If

                If flgImport = False Then
                Else

                    ' A row with the same name and address already in the list is skipped. This
                    ' also drops repeats within the same file.
                    For Each lq In Me.ListView1.Items
                        If lq.SubItems(1).Text = strView And lq.SubItems(2).Text = strValue Then GoTo NextLine
                    Next lq

                    ' Built with all four sub-items at once, type text included, in the same
                    ' column order that load uses.
                    lq = Me.ListView1.Items.Add(New ListViewItem(New String() {"", strView, strValue, addTypeGet(strValue)}))
                    If Me.ListView1.Items.Count > 0 Then
                        Dim adrType As String = addTypeGet(strValue)
                        If adrType = "cell" Then
                            lq.ImageIndex = 8
                        ElseIf adrType = "email" Then
                            lq.ImageIndex = 9
                        End If
                    End If

                End If
            End If

NextLine:

        Loop
        sr.Close()
        Me.ListView1.EndUpdate()

        ' After the import, the last row in the list is selected and scrolled into view.
        If Me.ListView1.Items.Count > 0 Then
            Me.ListView1.SelectedItems.Clear()
            Me.ListView1.Items(Me.ListView1.Items.Count - 1).Selected = True
            Me.ListView1.EnsureVisible(Me.ListView1.SelectedItems(0).Index)
        End If

        Me.ToolStripStatusLabel2.Text = CStr(Me.ListView1.Items.Count) & " 件　　"

    End Sub

    ''' <summary>
    ''' Goes through FormClosing, so unsaved changes still prompt.
    ''' </summary>
    Private Sub 閉じるCToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 閉じるCToolStripMenuItem.Click
        Me.ToolStripStatusLabel1.Text = ""
        Me.Close()
    End Sub

    Private Sub 新規追加AToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 新規追加AToolStripMenuItem.Click, 新規作成AToolStripMenuItem.Click
        Me.ToolStripStatusLabel1.Text = ""

        ' These shared variables are the only channel to frmAddEdit2. Add mode starts with empty
        ' values. If addExecMode comes back as cancel, the add is abandoned; otherwise the name
        ' and address are read back from the variables.
        addExecMode = "add"
        addExecName = ""
        addExecAddress = ""
        Dim aDlg As New frmAddEdit2
        aDlg.ShowDialog(Me)

        If addExecMode = "cancel" Then Exit Sub

        Me.EditFlag = 1
        Me.ListView1.BeginUpdate()

        Dim q As Integer
        Dim lq As ListViewItem
        '選択をすべて解除する
        For Each q In Me.ListView1.SelectedIndices
            Me.ListView1.Items.Item(q).Selected = False
        Next q

        lq = Me.ListView1.Items.Add(New ListViewItem(New String() {"", addExecName, addExecAddress, addTypeGet(addExecAddress)}))
        lq.Selected = True
        Me.ListView1.EnsureVisible(lq.Index)
        ' New rows start without an icon, so only cell and email need an index.
        Dim adrType As String = addTypeGet(addExecAddress)
        If adrType = "cell" Then
            lq.ImageIndex = 8
        ElseIf adrType = "email" Then
            lq.ImageIndex = 9
        End If
        lq.Focused = True
        Me.ListView1.EndUpdate()

        Me.ToolStripStatusLabel2.Text = CStr(Me.ListView1.Items.Count) & " 件　　"

    End Sub

    Private Sub 修正EToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 修正EToolStripMenuItem.Click, 修正EToolStripMenuItem1.Click
        Me.ToolStripStatusLabel1.Text = ""
        ' Edits act on the focused row, not on the selection; with no focused row nothing happens.
        If Me.ListView1.FocusedItem Is Nothing Then Exit Sub
        addExecMode = "edit"
        addExecName = Me.ListView1.FocusedItem.SubItems(1).Text
        addExecAddress = Me.ListView1.FocusedItem.SubItems(2).Text

        Dim aDlg As New frmAddEdit2
        aDlg.ShowDialog(Me)

        If addExecMode = "cancel" Then Exit Sub

        Me.EditFlag = 1

        Me.ListView1.BeginUpdate()

        Dim q As Integer
        Dim lq As ListViewItem
        '選択をすべて解除する
        For Each q In Me.ListView1.SelectedIndices
            Me.ListView1.Items.Item(q).Selected = False
        Next q

        lq = Me.ListView1.FocusedItem
        lq.SubItems(1).Text = addExecName
        lq.SubItems(2).Text = addExecAddress

        lq.Selected = True
        lq.Focused = True
        Me.ListView1.EnsureVisible(lq.Index)

        Dim adrType As String = addTypeGet(addExecAddress)
        ' Type text and icon are rebuilt from the new address. -1 removes an icon left from the
        ' old type, e.g. when a cell number is edited into plain text.
        lq.SubItems(3).Text = adrType
        If adrType = "cell" Then
            lq.ImageIndex = 8
        ElseIf adrType = "email" Then
            lq.ImageIndex = 9
        Else
            lq.ImageIndex = -1
        End If
        Me.ListView1.EndUpdate()

    End Sub

    Private Sub 削除DToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 削除DToolStripMenuItem.Click, 削除DToolStripMenuItem1.Click
        Dim firstIndex As Integer


        Me.ToolStripStatusLabel1.Text = ""

        ' firstIndex becomes the first selected index, or stays 0 when nothing is selected, so the
        ' cursor can return to the same position after deletion.
        For Each firstIndex In Me.ListView1.SelectedIndices
            Exit For
        Next firstIndex

        Me.ListView1.BeginUpdate()

        Dim lq As ListViewItem
        ' EditFlag is set inside the loop, so an empty selection leaves the list marked unchanged.
        For Each lq In Me.ListView1.SelectedItems
            Me.EditFlag = 1
            Me.ListView1.Items.Remove(lq)

        Next lq


        Me.ListView1.Select()
        Me.ListView1.EndUpdate()

        ' Clamps the saved position to the new last index. With 5 rows and row 4 deleted, 4 remain
        ' and firstIndex 4 becomes 3. With row 1 deleted it stays 1, selecting the row that moved
        ' up into that slot. An empty list gives -1, which the Count check keeps from being used.
        If firstIndex >= Me.ListView1.Items.Count - 1 Then firstIndex = Me.ListView1.Items.Count - 1
        If Me.ListView1.Items.Count > 0 Then
            Me.ListView1.Items(firstIndex).Selected = True
            Me.ListView1.Items(firstIndex).Focused = True
            Me.ListView1.Focus()
            Me.ListView1.EnsureVisible(Me.ListView1.SelectedItems(0).Index)
        End If

        Me.ToolStripStatusLabel2.Text = CStr(Me.ListView1.Items.Count) & " 件　　"

    End Sub

    Private Sub 検索FToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 検索FToolStripMenuItem.Click, 検索FToolStripMenuItem1.Click
        ' Shown modally with this form as owner.
        Dim aDlg As New frmAddSearch
        aDlg.ShowDialog(Me)

    End Sub

    ''' <summary>
    ''' Selects every row, then focuses the list so the selection is visible.
    ''' </summary>
    Private Sub 全て選択ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 全て選択ToolStripMenuItem.Click

        Dim li As ListViewItem
        For Each li In Me.ListView1.Items
            li.Selected = True
        Next li
        Me.ListView1.Select()

    End Sub

    ''' <summary>
    ''' Toolbar buttons 1 to 6 forward to import, save, add, edit, delete and search, so each button
    ''' behaves exactly like its menu item.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        VCardをインポートIToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        保存SToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        新規追加AToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        修正EToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        削除DToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        検索FToolStripMenuItem_Click(sender, e)
    End Sub

    ' カラムヘッダがクリックされたときの処理
    Private Sub ListView1_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListView1.ColumnClick

        'ソート対象カラムの設定
        Me.ToolStripStatusLabel1.Text = ""
        ' Column 0 shows only the icon, so a click on it sorts by the type text in column 3, which
        ' groups rows the same way as the icons.
        If e.Column = 0 Then
            Me.listViewItemSorter.Column = 3
        Else
            Me.listViewItemSorter.Column = e.Column
        End If

        'ソート順序の設定
        If svColumn <> Me.listViewItemSorter.Column Then
            '列が異なっている場合
            Me.listViewItemSorter.Order = Windows.Forms.SortOrder.Ascending
        End If
        ' A new column always starts ascending. On a repeated click this handler leaves Order as
        ' the comparer holds it, replacing only None.
        If Me.listViewItemSorter.Order = Windows.Forms.SortOrder.None Then
            '順序が指定されていない場合
            Me.listViewItemSorter.Order = Windows.Forms.SortOrder.Ascending
        End If

        'ソートの実行
        Me.ListView1.Sort()

        If Me.ListView1.Items.Count > 0 Then
            Me.ListView1.Items.Item(0).EnsureVisible()
        End If

        '前回のソート列を更新する
        svColumn = Me.listViewItemSorter.Column
        ' Save writes rows in display order, so a sort changes the file and counts as an edit.
        Me.EditFlag = 1
    End Sub

    Private Sub ListView1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.DoubleClick
        修正EToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub ListView1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListView1.KeyDown
        Select Case e.KeyCode
            Case Keys.Delete
                ' The Delete key removes the selected rows, just like the menu command.
                Call 削除DToolStripMenuItem_Click(sender, e)
            Case Keys.F3

                ' F3 steps selIndex through the current selection one press at a time, scrolling
                ' to and focusing the next selected row. Once selIndex reaches the selection
                ' count, further presses do nothing.
                selIndex = selIndex + 1
                If selIndex >= Me.ListView1.SelectedItems.Count Then Exit Sub
                Me.ListView1.EnsureVisible(Me.ListView1.SelectedIndices(selIndex))
                Me.ListView1.SelectedItems(selIndex).Focused = True

        End Select
    End Sub
End Class
