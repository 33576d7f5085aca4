''' <summary>
''' Runs whole conversions from the main window on generated .vmg files and checks the .eml files
''' and the closing message. WriteVmg wraps each message's VBODY lines in VMSG, VCARD and VENV
''' lines, which the conversion passes over. Run fills the two folder boxes, clicks Run and captures
''' the text of the message box that ends the run. Each test uses fresh folders from NewFolder and
''' sets the option variables it depends on.
''' </summary>
Public Class ConvertTests
    ''' <summary>Writes a .vmg file, each message given as its VBODY lines (mail header, blank line, body).</summary>
    Private Sub WriteVmg(ByVal vmgPath As String, ByVal ParamArray messages As String()())
        Dim lines As New List(Of String)
        For Each m As String() In messages
            lines.AddRange({"BEGIN:VMSG", "VERSION:1.1", "X-IRMC-BOX:INBOX", "BEGIN:VCARD", "TEL:09011112222", "END:VCARD", "BEGIN:VENV", "BEGIN:VBODY"})
            lines.AddRange(m)
            lines.AddRange({"END:VBODY", "END:VENV", "END:VMSG"})
        Next
        Directory.CreateDirectory(Path.GetDirectoryName(vmgPath))
        File.WriteAllLines(vmgPath, lines, ShiftJis)
    End Sub

    ''' <summary>Runs the conversion from the main window and returns the message it ends with.</summary>
    Private Function Run(ByVal input As String, ByVal output As String) As String
        Dim message As String = Nothing
        ' The message box is answered with OK after its text is kept, whether it reports
        ' completion or a folder problem.
        Answer("MessageBoxForm", Sub(m)
                                     message = MessageText(m)
                                     Click(m, "OK")
                                 End Sub)
        frm1.Txt_input.Text = input
        frm1.Txt_output.Text = output
        frm1.BtnRun.PerformClick()
        Finish()
        Return message
    End Function

    Private Function Eml(ByVal output As String, ByVal name As String) As String
        Return File.ReadAllText(Path.Combine(output, name), ShiftJis)
    End Function

    <Fact>
    Public Sub RunWritesOneEmlPerMessageWithNamesSubjectsAndDatesWhileTheProgressWindowShows()
        ShowMain()
        WriteAddressBook("09011112222,山田花子")
        Dim input As String = NewFolder()
        ' The out folder does not exist yet; the run creates it.
        Dim output As String = Path.Combine(NewFolder(), "out")
        ' The file sits in a subfolder, and note.txt beside it is not converted.
        WriteVmg(Path.Combine(input, "sub", "box.vmg"),
                 {"Date: Tue, 1 Apr 2008 12:34:56 +0900 (JST)", "From: <09011112222>", "To: <09033334444>", "Subject: ", "", "今日は晴れ。", "明日は雨です。"},
                 {"Date: Thu,  3 Apr 2008 21:05:09 +0900", "From: someone@example.com", "Subject: 予定", "", "本文"})
        File.WriteAllText(Path.Combine(input, "note.txt"), "not a message")
        Dim progress As String = Nothing
        Answer("frmRun", Sub(f) progress = CType(f, frmRun).Label1.Text)

        Dim message As String = Run(input, output)

        Assert.Contains("box.vmg", progress)
        Assert.Contains("2", message)
        Assert.Equal(New String() {"box_1.eml", "box_2.eml"}, Directory.GetFiles(output).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f).ToArray())
        ' The blank Subject of the SMS becomes the body's first 10 characters, and the sender's
        ' number is named from the address book.
        Assert.Equal("Date: Tue, 1 Apr 2008 12:34:56 +0900 (JST)" & vbCrLf & "From: 山田花子 <09011112222>" & vbCrLf & "To: <09033334444>" & vbCrLf &
                     "Subject: 今日は晴れ。明日は雨" & vbCrLf & vbCrLf & "今日は晴れ。" & vbCrLf & "明日は雨です。" & vbCrLf, Eml(output, "box_1.eml"))
        Assert.Equal("Date: Thu,  3 Apr 2008 21:05:09 +0900" & vbCrLf & "From: someone@example.com" & vbCrLf & "Subject: 予定" & vbCrLf & vbCrLf & "本文" & vbCrLf, Eml(output, "box_2.eml"))
        ' 12:34:56 at +0900 is 03:34:56 UTC, so the write time follows the zone in the Date
        ' header.
        Assert.Equal(New DateTime(2008, 4, 1, 3, 34, 56, DateTimeKind.Utc), File.GetLastWriteTimeUtc(Path.Combine(output, "box_1.eml")))
        Assert.Equal(New DateTime(2008, 4, 3, 12, 5, 9, DateTimeKind.Utc), File.GetLastWriteTimeUtc(Path.Combine(output, "box_2.eml")))
    End Sub

    <Fact>
    Public Sub AddressesGetNamesOnlyWithAddressEditOnAndOnlyWhenKnown()
        ShowMain()
        WriteAddressBook("hanako@example.ne.jp,山田,花子")
        Dim input As String = NewFolder()
        WriteVmg(Path.Combine(input, "a.vmg"), {"From: Hanako <hanako@example.ne.jp>", "To: taro@example.com", "Subject: x", "", "y"})
        ' With address editing on, the display name is replaced by the book's name, comma
        ' included; with it off, the header is kept. The To address is not in the book and stays
        ' as written.
        For Each c In {New With {.Edit = "1", .From = "From: 山田,花子 <hanako@example.ne.jp>"}, New With {.Edit = "0", .From = "From: Hanako <hanako@example.ne.jp>"}}
            Dim output As String = NewFolder()
            optAddressEdit = c.Edit
            Run(input, output)
            Assert.StartsWith(c.From & vbCrLf & "To: taro@example.com" & vbCrLf, Eml(output, "a_1.eml"))
        Next
    End Sub

    <Fact>
    Public Sub SubjectComesFromTheBodyForSmsOnlyOrForAllAndAPresentSubjectStays()
        ShowMain()
        Dim input As String = NewFolder()
        WriteVmg(Path.Combine(input, "m.vmg"),
                 {"From: <09011112222>", "Subject:", "", "SMSの本文です"},
                 {"From: a@example.com", "", "メールの本文です"},
                 {"From: <08011112222>", "Subject: 件名", "", "本文"})
        ' This limit gives five characters: "SMSの本".
        optSubjectByte = "5"
        ' Type 1 gives a subject only to the SMS, while type 2 also adds one to the mail without a
        ' Subject line. With editing off, "Subject:" stays as written. The third message is from a
        ' phone number but keeps its subject.
        For Each c In {New With {.Edit = "1", .Type = "1", .Subjects = "Subject: SMSの本|(none)|Subject: 件名"},
                       New With {.Edit = "1", .Type = "2", .Subjects = "Subject: SMSの本|Subject: メールの本|Subject: 件名"},
                       New With {.Edit = "0", .Type = "2", .Subjects = "Subject:|(none)|Subject: 件名"}}
            Dim output As String = NewFolder()
            optSubjectEdit = c.Edit
            optSubjectType = c.Type
            Run(input, output)
            Dim subjects = Enumerable.Range(1, 3).Select(Function(n) If(Eml(output, "m_" & n & ".eml").Split({vbCrLf}, StringSplitOptions.None).FirstOrDefault(Function(l) l.StartsWith("Subject:")), "(none)"))
            Assert.Equal(c.Subjects, String.Join("|", subjects))
        Next
    End Sub

    <Fact>
    Public Sub MissingFoldersAreAnsweredWithAMessageOrCreatedAsFolderGeneSays()
        ShowMain()
        Dim input As String = NewFolder()
        WriteVmg(Path.Combine(input, "a.vmg"), {"Subject: x", "", "y"})
        Dim output As String = Path.Combine(NewFolder(), "new")

        ' One message names both folders, so it answers either box being empty.
        Assert.Contains("入力フォルダ", Run("", output))
        Assert.Contains("出力先フォルダ", Run(input, ""))
        optFolderGene = "0"
        ' With folder generation off, a missing output folder is refused and not created. With it
        ' on, the run creates the folder and writes a_1.eml.
        Assert.Contains("ありません", Run(input, output))
        Assert.False(Directory.Exists(output))
        optFolderGene = "1"
        Assert.Contains("1", Run(input, output))
        Assert.True(File.Exists(Path.Combine(output, "a_1.eml")))
    End Sub
End Class
