Option Explicit On
''' <summary>
''' Main window: takes the input and output folders, converts every .vmg file found into numbered
''' .eml files, and opens the options and address book dialogs.
''' </summary>
Public Class frmMain

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' address.txt lives beside the program.
        AppPath = Application.StartupPath

        Call OptionLoad()
        ' An empty optFolderGene counts as on. BtnRun_Click uses the same test before it creates a
        ' missing output folder.
        Me.Txt_output.Text = OutputFolderGet(optFolderGene = "1" Or optFolderGene = "", optFolderPath)
    End Sub

    Private Sub オプションOToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles オプションOToolStripMenuItem.Click
        Dim aDlg As New frmOption
        aDlg.ShowDialog(Me)
    End Sub

    Private Sub アドレス帳AToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles アドレス帳AToolStripMenuItem.Click
        Dim aDlg As New frmAddEdit
        aDlg.ShowDialog(Me)
    End Sub

    Private Sub 終了XToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 終了XToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub BtnInput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnInput.Click
        If Me.FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then Me.Txt_input.Text = Me.FolderBrowserDialog1.SelectedPath
    End Sub

    Private Sub BtnOutput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOutput.Click
        If Me.FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then Me.Txt_output.Text = Me.FolderBrowserDialog1.SelectedPath
    End Sub

    Private Sub BtnRun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRun.Click
        Dim files As New ArrayList
        Dim i As Integer
        Dim emlCount As Integer = 0

        If Me.Txt_input.Text = "" Or Me.Txt_output.Text = "" Then
            MsgBox("入力フォルダと出力先フォルダを指定して下さい。", MsgBoxStyle.Exclamation, "確認")
            Exit Sub
        End If
        ' A missing output folder is created only when folder generation is on ("1" or empty).
        ' CreateDirectory also makes any missing parent folders.
        If Not Directory.Exists(Me.Txt_output.Text) Then
            If Not (optFolderGene = "1" Or optFolderGene = "") Then
                MsgBox("出力先フォルダがありません。", MsgBoxStyle.Exclamation, "確認")
                Exit Sub
            End If
            Directory.CreateDirectory(Me.Txt_output.Text)
        End If

        ' The address book is read in the format that frmAddEdit reads and writes.
        AddressTbl.Clear()
        ' Both tables are refilled on each run, so address book edits made since the last run take
        ' effect and entries are not doubled.
        NameTbl.Clear()
        Dim strPath As String = Path.Combine(AppPath, "address.txt")
        If optAddressEdit = "1" And File.Exists(strPath) Then
            For Each strLine As String In File.ReadAllLines(strPath, Encoding.GetEncoding(932))
                If strLine <> "" And Mid$(strLine, 1, 1) <> "#" Then
                    Dim elm As String() = Split(strLine, ",", 2)
                    ' AddressTbl and NameTbl stay parallel: the name for AddressTbl(n) is
                    ' NameTbl(n).
                    AddressTbl.Add(elm(0))
                    NameTbl.Add(elm(1))
                End If
            Next
        End If

        Call GetAllFiles(Me.Txt_input.Text, "*.vmg", files)

        Dim fRun As New frmRun
        ' The progress window is modeless. The DoEvents calls let it repaint while the loop runs
        ' on the UI thread.
        fRun.Show(Me)
        For i = 0 To files.Count - 1
            fRun.Label1.Text = Path.GetFileName(files(i)) & " を変換しています"
            Application.DoEvents()
            ' Passing the running total lets each file's numbers follow on from the last. After a
            ' file with 2 messages, the next file's first message gets number 3.
            emlCount += VmgConvert(files(i), emlCount)
            ' This is the integer percent of files done: with 3 files it reads 33, 66 and 100.
            fRun.ProgressBar1.Value = (i + 1) * 100 \ files.Count
            fRun.Label2.Text = CStr(fRun.ProgressBar1.Value)
            Application.DoEvents()
        Next i
        fRun.Close()

        MsgBox(CStr(emlCount) & " 件のemlファイルを作成しました。", MsgBoxStyle.Information, "完了")
    End Sub

    ''' <summary>
    ''' vmgファイルの BEGIN:VMSG から END:VMSG までを1通ずつemlファイルにする
    ''' </summary>
    ''' <param name="vmgPath">vmgファイル</param>
    ''' <param name="emlNo">この実行でこれまでに作ったemlファイルの数</param>
    ''' <returns>作ったemlファイルの数</returns>
    Private Function VmgConvert(ByVal vmgPath As String, ByVal emlNo As Integer) As Integer
        Dim headers As New List(Of String)
        Dim body As New List(Of String)
        Dim inBody As Boolean = False
        Dim inHeader As Boolean = False
        Dim written As Integer = 0

        ' Lines are matched whole and case-sensitively, so marker lines with extra spaces fall
        ' through to Case Else. Lines outside VBODY, such as the VCARD and VENV parts, are
        ' dropped.
        For Each strLine As String In File.ReadAllLines(vmgPath, Encoding.GetEncoding(932))
            Select Case strLine
                Case "BEGIN:VMSG"
                    ' Clearing here keeps one message's lines out of the next.
                    headers.Clear()
                    body.Clear()
                Case "BEGIN:VBODY"
                    inBody = True
                    inHeader = True
                Case "END:VBODY"
                    inBody = False
                Case "END:VMSG"
                    ' The run-wide number keeps the names of all messages of the run apart.
                    written += 1
                    ' With emlNo 0, the messages of box.vmg become box_1.eml, box_2.eml and so on
                    ' in the output folder.
                    EmlWrite(headers, body, Path.Combine(Me.Txt_output.Text, Path.GetFileNameWithoutExtension(vmgPath) & "_" & CStr(emlNo + written) & ".eml"))
                Case Else
                    ' The first blank line in VBODY ends the mail header.
                    If inBody And inHeader And strLine = "" Then
                        inHeader = False
                    ElseIf inBody And inHeader Then
                        headers.Add(strLine)
                    ElseIf inBody Then
                        body.Add(strLine)
                    End If
            End Select
        Next
        Return written
    End Function

    ''' <summary>
    ''' 1通のメッセージをオプションに従って編集し、emlファイルに書き出す
    ''' </summary>
    Private Sub EmlWrite(ByVal headers As List(Of String), ByVal body As List(Of String), ByVal emlPath As String)
        Dim i As Integer
        Dim isSms As Boolean = False
        ' The blank Subject line's index; -1 when there is none, -2 when the Subject is not blank.
        Dim subjectIndex As Integer = -1
        Dim mailDate As String = ""

        For i = 0 To headers.Count - 1
            ' The key is the text before the first colon, and the value is the rest after it with
            ' its leading space kept. "Subject: 予定" gives the key "Subject" and the value " 予定".
            Dim strKey As String = Split(headers(i), ":")(0)
            Dim strValue As String = Mid(headers(i), Len(strKey) + 2)
            Select Case LCase(strKey)
                Case "date"
                    mailDate = PicUpDate(strValue)
                Case "from", "to"
                    Dim strAddress As String = PicUpAddress(strValue)
                    ' A phone number in From or To makes the message an SMS.
                    If strAddress Like "###########" Then isSms = True
                    If optAddressEdit = "1" And strAddress <> "" And AddressTbl.Contains(strAddress) Then
                        ' The line becomes "Key: name <address>" and loses any display name it
                        ' had. With duplicate addresses, IndexOf takes the first entry's name.
                        headers(i) = strKey & ": " & NameTbl(AddressTbl.IndexOf(strAddress)) & " <" & strAddress & ">"
                    End If
                Case "subject"
                    If Trim(strValue) = "" Then subjectIndex = i Else subjectIndex = -2
            End Select
        Next

        ' A missing or blank Subject takes the body's first characters; with SubjectType 1 only an
        ' SMS does.
        If optSubjectEdit = "1" And subjectIndex <> -2 And (optSubjectType = "2" Or (optSubjectType = "1" And isSms)) Then
            ' Left counts characters, not bytes, of the body lines joined without breaks. With
            ' optSubjectByte "10", the lines "今日は晴れ。" and "明日は雨です。" give "今日は晴れ。明日は雨".
            Dim strSubject As String = "Subject: " & Strings.Left(Join(body.ToArray(), ""), CInt(Val(optSubjectByte)))
            ' A new Subject goes after the other header lines; a blank one is replaced where it
            ' stands.
            If subjectIndex = -1 Then headers.Add(strSubject) Else headers(subjectIndex) = strSubject
        End If

        ' The file holds the header, one blank line, then the body, with every line ending in
        ' CRLF.
        File.WriteAllText(emlPath, Join(headers.ToArray(), vbCrLf) & vbCrLf & vbCrLf & Join(body.ToArray(), vbCrLf) & vbCrLf, Encoding.GetEncoding(932))
        ' Messages without a Date header keep the time of writing as their file time.
        If mailDate <> "" Then File.SetLastWriteTime(emlPath, CDate(mailDate))
    End Sub
End Class
