''' <summary>
''' Checks that the menu opens the address book and options dialogs, titled アドレス帳 and 環境設定. It also
''' checks that the exit item closes a separate main window and disposes it.
''' </summary>
Public Class MainWindowTests
    <Fact>
    Public Sub MenuOpensAddressBookAndOptionsAndClosesTheProgram()
        ShowMain()
        Dim opened As New List(Of String)
        Answer("frmAddEdit", Sub(f)
                                 opened.Add(f.Text)
                                 f.Close()
                             End Sub)
        frm1.アドレス帳AToolStripMenuItem.PerformClick()
        Answer("frmOption", Sub(f)
                                opened.Add(f.Text)
                                f.Close()
                            End Sub)
        frm1.オプションOToolStripMenuItem.PerformClick()
        Finish()
        Assert.Equal(New String() {"アドレス帳", "環境設定"}, opened)

        Dim main As New frmMain
        main.Show()
        main.終了XToolStripMenuItem.PerformClick()
        Assert.True(main.IsDisposed)
    End Sub
End Class
