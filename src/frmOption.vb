''' <summary>
''' Lets the user edit stored options for address editing, subject editing with its type and byte
''' length, folder generation and an output folder path. It saves them with SaveSetting under the
''' assembly name, in section Option. Load reads the values through OptionLoad into the opt
''' variables and sets the controls from them. btnDo_Click validates the controls, writes each one
''' back and refreshes the output folder shown on frm1. OK runs the same save and closes unless the
''' length was refused, and closing reloads the stored values. The two CheckedChanged handlers
''' enable the dependent controls only while their checkbox is checked.
''' </summary>
Public Class frmOption
    ' Set when btnDo_Click refuses the subject length, so that OK keeps the form open.
    Private subjectByteRefused As Boolean

    Private Sub frmOption_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Rereads the stored values, or the defaults where nothing is stored yet, so the opt
        ' variables match what Apply or OK last saved. Cancel leaves them at those values.
        Call OptionLoad()
    End Sub

    Private Sub frmOption_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The opt variables must be filled first, because every control below is set from them.
        Call OptionLoad()

        If optAddressEdit = "1" Then
            AddressEdit.Checked = True
        Else
            AddressEdit.Checked = False
        End If

        txtSubjectByte.Text = optSubjectByte
        If optSubjectEdit = "1" Then
            ' A change of Checked here raises SubjectEdit_CheckedChanged, which enables the radio
            ' buttons and the length box. Any SubjectType other than 1 or 2 leaves both radio
            ' buttons clear.
            SubjectEdit.Checked = True

            If optSubjectType = "1" Then
                Me.Option1.Checked = True
                Option2.Checked = False
            ElseIf optSubjectType = "2" Then
                Me.Option1.Checked = False
                Option2.Checked = True
            Else
                Me.Option1.Checked = False
                Option2.Checked = False
            End If
        Else
            SubjectEdit.Checked = False
            Option1.Enabled = False
            Option2.Enabled = False
            txtSubjectByte.Enabled = False
        End If

        ' An empty value, as before anything is stored, counts as checked, so folder generation is
        ' on by default.
        If optFolderGene = "1" Or optFolderGene = "" Then
            FolderGene.Checked = True
        Else
            FolderGene.Checked = False
        End If

        ' An empty path is the stored sign that no custom folder is chosen, because unchecking
        ' FolderPath clears the text that btnDo_Click saves.
        If optFolderPath = "" Then
            FolderPath.Checked = False
            BtnFolder.Enabled = False
            txtFolderPath.Enabled = False
            txtFolderPath.Text = ""
            txtFolderPath.BackColor = System.Drawing.SystemColors.Control
        Else
            FolderPath.Checked = True
            BtnFolder.Enabled = True
            txtFolderPath.Enabled = True
            txtFolderPath.Text = optFolderPath
            txtFolderPath.BackColor = System.Drawing.SystemColors.Window
        End If

    End Sub

    Private Sub BtnFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnFolder.Click
        Dim sRet As String

        FolderBrowserDialog1.Description = "フォルダを選択して下さい。"
        FolderBrowserDialog1.ShowDialog()
        sRet = FolderBrowserDialog1.SelectedPath
        ' The dialog result is not checked, and an empty SelectedPath leaves the current text as
        ' it was.
        If Len(sRet) = 0 Then
            Exit Sub
        End If
        txtFolderPath.Text = sRet

    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' A rejected subject length makes btnDo_Click exit before saving; the form then stays
        ' open, so the edits are not lost.
        subjectByteRefused = False
        Call btnDo_Click(sender, e)
        If subjectByteRefused Then Exit Sub
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnDo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDo.Click
        Dim lSubjectByte As Integer

        If SubjectEdit.Checked Then
            ' Val reads only the leading number, so "12abc" gives 12 and passes, while text with
            ' no number gives 0 and is refused. CInt then rounds, so 0.6 becomes 1 and is
            ' accepted.
            lSubjectByte = CInt(Val(txtSubjectByte.Text))
            If lSubjectByte < 1 Or lSubjectByte > 50 Then
                MessageBox.Show("1 ～ 50の間で設定して下さい．．．　　", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtSubjectByte.Focus()
                subjectByteRefused = True
                ' Nothing has been saved at this point, so a refusal leaves every stored option
                ' unchanged.
                Exit Sub
            End If
        End If

        If AddressEdit.Checked Then
            ' Flags are stored as the strings 1 and 0, the values Load compares against.
            SaveSetting(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, "Option", "AddressEdit", "1")
        Else
            SaveSetting(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, "Option", "AddressEdit", "0")
        End If

        If SubjectEdit.Checked Then
            SaveSetting(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, "Option", "SubjectEdit", "1")
            ' Option2 is not read, so any state with Option1 clear, including neither button
            ' checked, stores 2.
            If Option1.Checked Then
                SaveSetting(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, "Option", "SubjectType", "1")
            Else
                SaveSetting(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, "Option", "SubjectType", "2")
            End If
        Else
            ' SubjectType 0 matches neither radio case in Load, so both buttons come back clear.
            SaveSetting(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, "Option", "SubjectEdit", "0")
            SaveSetting(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, "Option", "SubjectType", "0")
        End If

        ' Saved even when SubjectEdit is unchecked, when the 1 to 50 check above has not run. The
        ' text box holds the stored value unless it was edited, as Load fills it in either way.
        SaveSetting(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, "Option", "SubjectByte", txtSubjectByte.Text)

        If FolderGene.Checked Then
            SaveSetting(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, "Option", "FolderGene", "1")
        Else
            SaveSetting(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, "Option", "FolderGene", "0")
        End If

        SaveSetting(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, "Option", "FolderPath", txtFolderPath.Text)


        ' Passes the control values just saved, so the output box on frm1 matches the stored
        ' settings without waiting for a reload.
        frm1.Txt_output.Text = OutputFolderGet(FolderGene.Checked, txtFolderPath.Text)

    End Sub

    Private Sub SubjectEdit_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SubjectEdit.CheckedChanged
        ' Also runs when Load sets SubjectEdit.Checked, so the enabled state follows the stored
        ' value.
        If SubjectEdit.Checked Then
            Option1.Enabled = True
            Option2.Enabled = True
            txtSubjectByte.Enabled = True
            txtSubjectByte.BackColor = System.Drawing.SystemColors.Window
        Else
            Option1.Enabled = False
            Option2.Enabled = False
            txtSubjectByte.Enabled = False
            txtSubjectByte.BackColor = System.Drawing.SystemColors.Control
        End If
    End Sub

    Private Sub FolderPath_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FolderPath.CheckedChanged
        If FolderPath.Checked Then
            BtnFolder.Enabled = True
            txtFolderPath.Enabled = True
            txtFolderPath.BackColor = System.Drawing.SystemColors.Window
        Else
            BtnFolder.Enabled = False
            ' Clearing the text makes the saved FolderPath empty, which Load reads as the box
            ' unchecked.
            txtFolderPath.Text = ""
            txtFolderPath.Enabled = False
            txtFolderPath.BackColor = System.Drawing.SystemColors.Control
        End If

    End Sub

End Class
