''' <summary>
''' Works the options dialog through the main menu. It checks the defaults, what OK, Cancel and
''' btnDo store, and how the output folder shown in the main window follows from the folder
''' settings. Stored values reach the opt* variables and the VB application settings read with
''' GetSetting, and a new main window picks them up.
''' </summary>
Public Class OptionTests
    ''' <summary>
    ''' The handler is set up before the menu click, so it runs on the dialog that the click opens.
    ''' </summary>
    Private Sub InOptions(ByVal act As Action(Of frmOption))
        Answer("frmOption", Sub(f) act(CType(f, frmOption)))
        frm1.オプションOToolStripMenuItem.PerformClick()
        Finish()
    End Sub

    <Fact>
    Public Sub ShowsDefaultsStoresOnOkKeepsThemOverARestartAndCancelStoresNothing()
        ShowMain()
        Dim folder As String = NewFolder()
        ' Cancel on the first opening leaves address and subject editing on, their defaults.
        InOptions(Sub(opt) opt.btnCancel.PerformClick())
        Assert.True(optAddressEdit = "1" And optSubjectEdit = "1")
        InOptions(Sub(opt)
                      ' The defaults are both edits on, subject type Option2, folder generation
                      ' on, no fixed folder with its box disabled, and a 10-character subject.
                      Assert.True(opt.AddressEdit.Checked And opt.SubjectEdit.Checked And opt.Option2.Checked And opt.FolderGene.Checked)
                      Assert.False(opt.FolderPath.Checked Or opt.Option1.Checked Or opt.txtFolderPath.Enabled)
                      Assert.Equal("10", opt.txtSubjectByte.Text)
                      opt.FolderPath.Checked = True
                      opt.FolderBrowserDialog1.SelectedPath = folder
                      Answer("DialogForm", Sub(d) Click(d, "OK"))
                      opt.BtnFolder.PerformClick()
                      Assert.Equal(folder, opt.txtFolderPath.Text)
                      opt.AddressEdit.Checked = False
                      opt.Option1.Checked = True
                      opt.txtSubjectByte.Text = "20"
                      opt.btnOk.PerformClick()
                  End Sub)
        ' OK with a fixed folder and generation on shows that folder plus \VMGtoEML2 in the main
        ' window.
        Assert.Equal(folder & "\VMGtoEML2", frm1.Txt_output.Text)
        Assert.Equal("0", optAddressEdit)

        InOptions(Sub(opt)
                      Assert.False(opt.AddressEdit.Checked)
                      Assert.True(opt.Option1.Checked And opt.FolderPath.Checked)
                      Assert.Equal("20", opt.txtSubjectByte.Text)
                      Assert.Equal(folder, opt.txtFolderPath.Text)
                      opt.AddressEdit.Checked = True
                      opt.txtSubjectByte.Text = "30"
                      ' Cancel drops the changes made in this opening, so address editing stays
                      ' off and the length stays 20.
                      opt.btnCancel.PerformClick()
                  End Sub)
        Assert.Equal("0", optAddressEdit)
        Assert.Equal("20", optSubjectByte)

        Dim restarted As New frmMain
        restarted.Show()
        ' A new main window reads the stored folder back.
        Assert.Equal(folder & "\VMGtoEML2", restarted.Txt_output.Text)
        restarted.Close()
    End Sub

    <Fact>
    Public Sub SubjectLengthOutside1To50IsRefusedWithAMessage()
        ShowMain()
        InOptions(Sub(opt)
                      ' 0 and 51 lie outside 1 to 50, and "x" is not a number. Each gets the エラー
                      ' message, and nothing is stored.
                      For Each value As String In {"0", "51", "x"}
                          Dim message As String = ""
                          Answer("MessageBoxForm", Sub(m)
                                                       message = MessageText(m) & m.Text
                                                       Click(m, "OK")
                                                   End Sub)
                          opt.txtSubjectByte.Text = value
                          opt.btnDo.PerformClick()
                          Assert.Equal("1 ～ 50の間で設定して下さい．．．　　エラー", message)
                          Assert.Equal("", GetSetting("VMGtoEML2", "Option", "SubjectByte", ""))
                      Next
                      Answer("MessageBoxForm", Sub(m) Click(m, "OK"))
                      ' OK with a refused value leaves the dialog open.
                      opt.btnOk.PerformClick()
                      Assert.True(opt.Visible)
                      ' Both ends of the range are accepted and stored.
                      For Each value As String In {"1", "50"}
                          opt.txtSubjectByte.Text = value
                          opt.btnDo.PerformClick()
                          Assert.Equal(value, GetSetting("VMGtoEML2", "Option", "SubjectByte", ""))
                      Next
                      opt.Close()
                  End Sub)
    End Sub

    <Fact>
    Public Sub OutputFolderGetsVMGtoEML2OnlyWhenFoldersAreGenerated()
        ShowMain()
        InOptions(Sub(opt)
                      opt.FolderPath.Checked = True
                      ' VMGtoEML2 is added only with generation on. A drive root gives
                      ' "C:\VMGtoEML2" without a doubled backslash, and an empty path stays empty.
                      For Each c In {New With {.Gene = True, .Path = "C:\Out", .Shown = "C:\Out\VMGtoEML2"},
                                     New With {.Gene = True, .Path = "C:\", .Shown = "C:\VMGtoEML2"},
                                     New With {.Gene = False, .Path = "C:\Out", .Shown = "C:\Out"},
                                     New With {.Gene = True, .Path = "", .Shown = ""}}
                          opt.FolderGene.Checked = c.Gene
                          opt.txtFolderPath.Text = c.Path
                          opt.btnDo.PerformClick()
                          Assert.Equal(c.Shown, frm1.Txt_output.Text)
                      Next
                      opt.Close()
                  End Sub)
    End Sub
End Class
