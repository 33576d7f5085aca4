' Holds program-wide state and helpers shared as module members. OptionLoad fills the opt* option
' strings from per-user settings, and OutputFolderGet turns two of those options into an output
' folder path. The remaining routines stand alone: GetAllFiles lists files recursively, PicUpDate
' normalises a mail date string, and PicUpAddress extracts a phone number or mail address.
' OptionLoad must run before the opt* strings are read, since they are Nothing until then.
Option Explicit On
Imports System.IO
Imports System.Globalization
Imports System.Text.RegularExpressions
Module mGlobal
    Public AddressTbl As New ArrayList
    Public NameTbl As New ArrayList
    Public bobj
    Public execPath As String
    Public AppPath As String
    Public AttachFolderPath As String
    Public ExecMode As String
    Public ModelCode As String
    Public FileTbl As Object, BoxType As String
    Public selIndex As Integer
    Public toolbarName2(9) As String

    Public optAddressEdit As String
    Public optSubjectEdit As String
    Public optSubjectType As String
    Public optSubjectByte As String
    Public optX As String
    Public optY As String
    Public optWidth As String
    Public optHeight As String
    Public optModelCode As String
    Public optFolderGene As String
    Public optFolderPath As String

    Public frmAdd As frmAddEdit
    Public addExecMode As String
    Public addExecName As String
    Public addExecAddress As String

    ''' <summary>
    ''' 保存されたオプションを読み込む。何も保存されていない時は既定値にする
    ''' </summary>
    Public Sub OptionLoad()
        ' Values are read from the per-user VB settings store, keyed by this assembly's name under
        ' section "Option". optX, optY, optWidth, optHeight and optModelCode are not loaded here.
        optAddressEdit = GetSetting(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, "Option", "AddressEdit", "")
        optSubjectEdit = GetSetting(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, "Option", "SubjectEdit", "")
        optSubjectType = GetSetting(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, "Option", "SubjectType", "")
        optSubjectByte = GetSetting(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, "Option", "SubjectByte", "")
        optFolderGene = GetSetting(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, "Option", "FolderGene", "")
        optFolderPath = GetSetting(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, "Option", "FolderPath", "")

        ' Only AddressEdit decides whether defaults apply. When it is empty, all six options are
        ' overwritten, including any that were saved.
        If optAddressEdit = "" Then
            optAddressEdit = "1"
            optSubjectEdit = "1"
            optSubjectType = "2"
            optSubjectByte = "10"
            optFolderGene = "1"
            optFolderPath = ""
        End If
    End Sub

    ''' <summary>
    ''' 出力先フォルダを求める
    ''' </summary>
    ''' <param name="folderGene">実行時にフォルダを自動生成するか</param>
    ''' <param name="folderPath">固定した出力先フォルダ</param>
    Public Function OutputFolderGet(ByVal folderGene As Boolean, ByVal folderPath As String) As String
        ' An unset flag or an empty path returns the path as given, so "" always yields "". For
        ' example, (False, "C:\out") gives "C:\out", while (True, "C:\out") gives
        ' "C:\out\VMGtoEML2".
        If Not folderGene Or folderPath = "" Then
            Return folderPath
        ElseIf Right(folderPath, 1) = "\" Then
            Return folderPath & "VMGtoEML2"
        Else
            Return folderPath & "\" & "VMGtoEML2"
        End If
    End Function

    ''' <summary>
    ''' Only indexes 0 to 7 of the ten-slot array are set, and 2 and 6 hold empty captions. Indexes
    ''' 8 and 9 stay Nothing.
    ''' </summary>
    Public Sub toolbarName2Set()
        toolbarName2(0) = "ｲﾝﾎﾟｰﾄ"
        toolbarName2(1) = "保存"
        toolbarName2(2) = ""
        toolbarName2(3) = "追加"
        toolbarName2(4) = "修正"
        toolbarName2(5) = "削除"
        toolbarName2(6) = ""
        toolbarName2(7) = "検索"
    End Sub

    ''' <summary>
    ''' 指定フォルダ下のすべてのファイルを取得する
    ''' </summary>
    ''' <param name="folder">検索の起点となるフォルダ</param>
    ''' <param name="searchPattern">検索パターン。"*"などが使える</param>
    ''' <param name="files">見つかったファイル</param>
    Public Sub GetAllFiles(ByVal folder As String, _
        ByVal searchPattern As String, _
        ByRef files As ArrayList)

        '指定されたフォルダのファイルを探して追加
        Dim fs As String() = Directory.GetFiles(folder, searchPattern)
        ' Results accumulate in the caller's list, which must already exist. Each folder's files
        ' come before those of its subfolders, and any exception from Directory propagates out.
        files.AddRange(fs)

        'サブフォルダを探して再帰する
        Dim ds As String() = Directory.GetDirectories(folder)
        Dim d As String
        For Each d In ds
            GetAllFiles(d, searchPattern, files)
        Next
    End Sub

    ''' <summary>
    ''' 日付文字列を日付に変換する
    ''' </summary>
    ''' <param name="strDate">美化したい日付文字列</param>
    Public Function PicUpDate(ByVal strDate As String) As String

        ' ParseExact accepts the first of these patterns that matches; "r" is the RFC1123 pattern.
        Dim strFormat() As String = _
            {"d MMM yyyy HH':'mm':'ss zzz", _
             "ddd, d MMM yyyy HH':'mm':'ss zzz", _
             "ddd,  d MMM yyyy HH':'mm':'ss zzz", _
             "r"}

        strDate = Replace(strDate, " (JST)", "")
        ' With start 1 and count 1, only the first space is removed, such as the leading space
        ' left on a header value.
        strDate = Replace(strDate, " ", "", 1, 1)

        ' The parsed Date is converted implicitly to a String in the current culture's format. A
        ' FormatException is thrown when no pattern matches.
        PicUpDate = (DateTime.ParseExact(strDate, strFormat, _
                     DateTimeFormatInfo.InvariantInfo, _
                     Globalization.DateTimeStyles.None))
    End Function
    ''' <summary>
    ''' 携帯メールのアドレスを取得する
    ''' </summary>
    ''' <param name="strAddress">アドレスを含む文字列</param>
    Public Function PicUpAddress(ByVal strAddress As String) As String
        Dim Mtc As Match

        If strAddress = "" Then
            PicUpAddress = ""
            Exit Function
        End If

        ' A bracketed 11-digit number is tried with the prefixes 090, then 080, then 070, e.g.
        ' "<09012345678>" gives "09012345678".
        If Regex.IsMatch(strAddress, "<090\d{8}>", RegexOptions.Compiled) Then            '正規表現に適合するか検証する
            Mtc = Regex.Match(strAddress, "090\d{8}", RegexOptions.Compiled)                 '正規表現に適合する文字列を検索する
            PicUpAddress = Mtc.Value
        ElseIf Regex.IsMatch(strAddress, "<080\d{8}>", RegexOptions.Compiled) Then
            Mtc = Regex.Match(strAddress, "080\d{8}", RegexOptions.Compiled)
            PicUpAddress = Mtc.Value
        ElseIf Regex.IsMatch(strAddress, "<070\d{8}>", RegexOptions.Compiled) Then
            Mtc = Regex.Match(strAddress, "070\d{8}", RegexOptions.Compiled)
            PicUpAddress = Mtc.Value
        Else
            Mtc = Regex.Match(strAddress, "([0-9A-Za-z._-]+@([\w.-]+\.)+\w+[0-9A-Za-z._-]+)", RegexOptions.Compiled)
            PicUpAddress = Mtc.Value
        End If

    End Function

End Module
