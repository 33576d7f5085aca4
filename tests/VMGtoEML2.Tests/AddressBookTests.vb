''' <summary>
''' Drives the address book window opened from the main menu and checks what it shows and saves.
''' Each test writes address.txt as "address,name" lines, opens the window through InAddressBook and
''' answers its dialogs through Answer. Rows gives each row as "name,address", so expected rows read
''' the other way round from the file lines. When rows have changed, the answer at closing decides
''' the outcome: Yes saves the rows, No leaves the file as it was, and Cancel keeps the window open.
''' </summary>
Public Class AddressBookTests
    <Fact>
    Public Sub OpensWithTheEntriesOfAddressTxtAndTheirTypes()
        ShowMain()
        ' The comment line and the blank line are skipped. A name with a comma, as in the third
        ' line, is kept whole.
        WriteAddressBook("# address,name", "", "09011112222,山田花子", "taro@docomo.ne.jp,山田,太郎", "hanako@example.ne.jp,山田花子", "unknown,不明")
        InAddressBook(Sub(book)
                          Assert.Equal(New String() {"山田花子,09011112222", "山田,太郎,taro@docomo.ne.jp", "山田花子,hanako@example.ne.jp", "不明,unknown"}, Rows(book))
                          Dim items = book.ListView1.Items.Cast(Of ListViewItem)()
                          ' The phone number and the first mail address are expected as "cell"
                          ' with image 8, the other mail address as "email" with image 9, and
                          ' "unknown" with no type and image -1.
                          Assert.Equal(New String() {"cell", "cell", "email", ""}, items.Select(Function(i) i.SubItems(3).Text).ToArray())
                          Assert.Equal(New Integer() {8, 8, 9, -1}, items.Select(Function(i) i.ImageIndex).ToArray())
                          ' The count in the status bar ends with two full-width spaces.
                          Assert.Equal("4 件　　", book.ToolStripStatusLabel2.Text)
                          book.Close()
                      End Sub)

        ' Without address.txt the window opens with an empty list and a count of 0.
        File.Delete(Path.Combine(AppPath, "address.txt"))
        InAddressBook(Sub(book)
                          Assert.Empty(book.ListView1.Items)
                          Assert.Equal("0 件　　", book.ToolStripStatusLabel2.Text)
                          book.Close()
                      End Sub)
    End Sub

    <Fact>
    Public Sub VCardImportAddsCellNumbersAndMailUnderTheCardsNameOnce()
        ShowMain()
        Dim vcf As String = Path.Combine(AppPath, "card.vcf")
        ' The file holds three cards. The first has cell, home and work numbers plus a filled and
        ' an empty mail. The second has a lower-case N line and a cell mail. The third has an N
        ' line without a charset.
        File.WriteAllLines(vcf, New String() {"BEGIN:VCARD", "VERSION:2.1", "N;CHARSET=SHIFT_JIS:山田;花子;;;",
            "TEL;CELL:09011112222", "TEL;HOME:0312345678", "TEL;WORK:08012345678", "EMAIL;INTERNET:hanako@example.ne.jp",
            "EMAIL;INTERNET:", "END:VCARD", "BEGIN:VCARD", "n;charset=shift_jis:鈴木;一郎;;;", "EMAIL;CELL:ichiro@ezweb.ne.jp", "END:VCARD",
            "BEGIN:VCARD", "N:佐藤;次郎;;;", "TEL;CELL:07011112222", "END:VCARD"}, ShiftJis)
        frm1.OpenFileDialog1.FileName = vcf
        InAddressBook(Sub(book)
                          Answer("MessageBoxForm", Sub(m) Click(m, "No"))
                          ' The same card file is imported twice through the open dialog.
                          For i As Integer = 1 To 2
                              Answer("DialogForm", Sub(d) Click(d, "Open"))
                              book.ToolStripButton1.PerformClick()
                          Next
                          ' No row is focused after an import into an empty list, so edit does nothing.
                          book.ToolStripButton4.PerformClick()
                          ' Only the first import adds rows. The home number and the empty mail
                          ' are left out, and each name joins the family and given parts without a
                          ' space.
                          Assert.Equal(New String() {"山田花子,09011112222", "山田花子,08012345678", "山田花子,hanako@example.ne.jp", "鈴木一郎,ichiro@ezweb.ne.jp", "佐藤次郎,07011112222"}, Rows(book))
                          Assert.Equal(New Integer() {8, 8, 9, 8, 8}, book.ListView1.Items.Cast(Of ListViewItem)().Select(Function(i) i.ImageIndex).ToArray())
                          ' After the import the last added row is selected.
                          Assert.True(book.ListView1.Items(4).Selected)
                          Assert.Equal("5 件　　", book.ToolStripStatusLabel2.Text)
                          book.Close()
                      End Sub)
    End Sub

    <Fact>
    Public Sub AddEditAndDeleteFromContextMenuDoubleClickAndKeyAndCancelChangesNothing()
        ShowMain()
        WriteAddressBook("09011112222,山田花子")
        InAddressBook(Sub(book)
                          Answer("frmAddEdit2", Sub(d)
                                                    Dim dlg As frmAddEdit2 = CType(d, frmAddEdit2)
                                                    ' New starts with an empty name, and OK appends the
                                                    ' row at the end.
                                                    Assert.Equal("", dlg.txtName.Text)
                                                    dlg.txtName.Text = "鈴木一郎"
                                                    dlg.txtAddress.Text = "ichiro@example.com"
                                                    Click(d, "OK")
                                                End Sub)
                          book.新規作成AToolStripMenuItem.PerformClick()
                          Assert.Equal(New String() {"山田花子,09011112222", "鈴木一郎,ichiro@example.com"}, Rows(book))
                          Assert.Equal(9, book.ListView1.Items(1).ImageIndex)
                          Assert.Equal("2 件　　", book.ToolStripStatusLabel2.Text)

                          Answer("frmAddEdit2", Sub(d)
                                                    Dim dlg As frmAddEdit2 = CType(d, frmAddEdit2)
                                                    Assert.Equal("ichiro@example.com", dlg.txtAddress.Text)
                                                    dlg.txtAddress.Text = "08012345678"
                                                    Click(d, "OK")
                                                End Sub)
                          ' Double-click edits the new row. Changing its address to a phone number
                          ' switches its image from 9 to 8.
                          Raise(book.ListView1, "OnDoubleClick", EventArgs.Empty)
                          Assert.Equal(New String() {"山田花子,09011112222", "鈴木一郎,08012345678"}, Rows(book))
                          Assert.Equal(8, book.ListView1.Items(1).ImageIndex)

                          ' Cancel in the dialog opened by either toolbar button leaves the rows
                          ' as they were.
                          For Each button As ToolStripButton In {book.ToolStripButton3, book.ToolStripButton4}
                              Answer("frmAddEdit2", Sub(d)
                                                        CType(d, frmAddEdit2).txtName.Text = "変更"
                                                        Click(d, "キャンセル")
                                                    End Sub)
                              button.PerformClick()
                          Next
                          Assert.Equal(New String() {"山田花子,09011112222", "鈴木一郎,08012345678"}, Rows(book))

                          book.ListView1.Items(0).Selected = True
                          ' Only row 0 stays selected, so Delete removes just the first row and
                          ' the selection passes to the remaining row.
                          book.ListView1.Items(1).Selected = False
                          Raise(book.ListView1, "OnKeyDown", New KeyEventArgs(Keys.Delete))
                          Assert.Equal(New String() {"鈴木一郎,08012345678"}, Rows(book))
                          Assert.True(book.ListView1.Items(0).Selected)
                          ' The context menu's delete removes the now-selected last row.
                          book.削除DToolStripMenuItem1.PerformClick()
                          Assert.Empty(book.ListView1.Items)
                          Assert.Equal("0 件　　", book.ToolStripStatusLabel2.Text)

                          ' No at closing discards the changes, so address.txt still holds its
                          ' single original line.
                          Answer("MessageBoxForm", Sub(m) Click(m, "No"))
                          book.Close()
                      End Sub)
        Assert.Equal("09011112222,山田花子", File.ReadAllText(Path.Combine(AppPath, "address.txt"), ShiftJis).Trim())
    End Sub

    <Fact>
    Public Sub SearchSelectsTheMatchesAndF3StepsThroughThem()
        ShowMain()
        WriteAddressBook("09011112222,山田花子", "ichiro@example.com,鈴木一郎", "taro@example.jp,山田太郎")
        InAddressBook(Sub(book)
                          Answer("frmAddSearch", Sub(d)
                                                     CType(d, frmAddSearch).txtSearch.Text = "山田"
                                                     CType(d, frmAddSearch).btnSearch.PerformClick()
                                                 End Sub)
                          book.検索FToolStripMenuItem1.PerformClick()
                          ' The search text matches the names of rows 0 and 2.
                          Assert.Equal(New Integer() {0, 2}, book.ListView1.SelectedIndices.Cast(Of Integer)().ToArray())
                          Assert.Contains("2", book.ToolStripStatusLabel1.Text)
                          Assert.Same(book.ListView1.Items(0), book.ListView1.FocusedItem)
                          ' F3 moves focus from the first match to the next one and stays on the
                          ' last match when pressed again.
                          For i As Integer = 1 To 2
                              Raise(book.ListView1, "OnKeyDown", New KeyEventArgs(Keys.F3))
                              Assert.Same(book.ListView1.Items(2), book.ListView1.FocusedItem)
                          Next

                          book.全て選択ToolStripMenuItem.PerformClick()
                          Assert.Equal(3, book.ListView1.SelectedItems.Count)
                          ' After ToolStripButton2, the first status label, which showed the
                          ' search count, is empty.
                          book.ToolStripButton2.PerformClick()
                          Assert.Equal("", book.ToolStripStatusLabel1.Text)
                          book.Close()
                      End Sub)
    End Sub

    <Fact>
    Public Sub HeaderClickSortsAndASecondClickSortsTheOtherWay()
        ShowMain()
        WriteAddressBook("b@example.com,B", "09011112222,C", "a@example.com,A")
        InAddressBook(Sub(book)
                          ' Clicking the name column sorts by name; clicking it again reverses the
                          ' order.
                          Raise(book.ListView1, "OnColumnClick", New ColumnClickEventArgs(1))
                          Assert.Equal(New String() {"A,a@example.com", "B,b@example.com", "C,09011112222"}, Rows(book))
                          Raise(book.ListView1, "OnColumnClick", New ColumnClickEventArgs(1))
                          Assert.Equal(New String() {"C,09011112222", "B,b@example.com", "A,a@example.com"}, Rows(book))
                          ' Column 0 puts the phone-number row first, and a second click puts it
                          ' last.
                          Raise(book.ListView1, "OnColumnClick", New ColumnClickEventArgs(0))
                          Assert.Equal("C,09011112222", Rows(book)(0))
                          Raise(book.ListView1, "OnColumnClick", New ColumnClickEventArgs(0))
                          Assert.Equal("C,09011112222", Rows(book)(2))
                          Answer("MessageBoxForm", Sub(m) Click(m, "Yes"))
                          book.Close()
                      End Sub)
        ' Yes at closing saves the rows in their shown order, each as "address,name".
        Assert.Equal(New String() {"b@example.com,B", "a@example.com,A", "09011112222,C"}, File.ReadAllLines(Path.Combine(AppPath, "address.txt"), ShiftJis))
    End Sub

    <Fact>
    Public Sub SaveWritesShiftJisAndClosingAsksAndTheLayoutComesBack()
        ShowMain()
        WriteAddressBook("09011112222,山田花子", "ichiro@example.com,鈴木一郎")
        InAddressBook(Sub(book)
                          book.ListView1.Items(0).Selected = True
                          ' This deletes the selected row in the list only; 保存S is what writes the
                          ' file.
                          book.削除DToolStripMenuItem.PerformClick()
                          ' Cancel at closing keeps the window open with its changes.
                          Answer("MessageBoxForm", Sub(m) Click(m, "Cancel"))
                          book.Close()
                          Assert.True(book.Visible)
                          book.保存SToolStripMenuItem.PerformClick()
                          ' Saving writes Shift_JIS lines, each ending in CRLF.
                          Assert.Equal("ichiro@example.com,鈴木一郎" & vbCrLf, File.ReadAllText(Path.Combine(AppPath, "address.txt"), ShiftJis))
                          book.Location = New Drawing.Point(40, 50)
                          book.Size = New Drawing.Size(500, 400)
                          ' Position, size and the widths of columns 1 and 2 are kept over closing
                          ' and reopening.
                          book.ListView1.Columns(1).Width = 111
                          book.ListView1.Columns(2).Width = 222
                          book.Close()
                      End Sub)
        InAddressBook(Sub(book)
                          Assert.Equal(New Drawing.Point(40, 50), book.Location)
                          Assert.Equal(New Drawing.Size(500, 400), book.Size)
                          Assert.Equal(111, book.ListView1.Columns(1).Width)
                          Assert.Equal(222, book.ListView1.Columns(2).Width)
                          book.Close()
                      End Sub)
    End Sub
End Class
