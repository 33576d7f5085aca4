Imports System.Reflection
Imports System.Text

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program's windows as a user would: a modal window is answered from inside its own
''' message loop by a timer, and a failure there is carried back to the test.
''' </summary>
Friend Module Ui
    Private failure As Exception
    Private pending As Integer

    Friend ReadOnly ShiftJis As Encoding = Encoding.GetEncoding(932)

    ''' <summary>Runs act on the next shown window of the named type once it opens.</summary>
    Friend Sub Answer(ByVal typeName As String, ByVal act As Action(Of Form))
        Dim t As New Timer With {.Interval = 1}
        pending += 1
        AddHandler t.Tick, Sub()
                               Dim f As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(x) x.GetType().Name = typeName AndAlso x.Visible)
                               If f Is Nothing Then Return
                               t.Stop()
                               pending -= 1
                               Try
                                   act(f)
                               Catch ex As Exception
                                   If failure Is Nothing Then failure = ex
                                   f.Dispose()
                               End Try
                           End Sub
        t.Start()
    End Sub

    ''' <summary>Fails the test when a window did not open or an answer failed.</summary>
    Friend Sub Finish()
        Dim ex As Exception = failure
        failure = Nothing
        If ex IsNot Nothing Then Throw New Exception(ex.Message, ex)
        Assert.Equal(0, pending)
    End Sub

    Friend Sub Click(ByVal f As Form, ByVal text As String)
        f.Controls.OfType(Of Button)().First(Function(b) b.Text = text).PerformClick()
    End Sub

    ''' <summary>The text of a message box, which Mono draws rather than putting in a label.</summary>
    Friend Function MessageText(ByVal m As Form) As String
        Return CStr(m.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(m))
    End Function

    ''' <summary>Raises a protected On... event method of a control, as a mouse or key would.</summary>
    Friend Sub Raise(ByVal c As Control, ByVal name As String, ByVal e As EventArgs)
        c.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, New Object() {e})
    End Sub

    Friend Function NewFolder() As String
        Dim d As String = Path.Combine(Path.GetTempPath(), "vmgtest-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(d)
        Return d
    End Function

    ''' <summary>Shows the main window with no stored settings, so the default options, and a new, empty program folder.</summary>
    Friend Sub ShowMain()
        Try
            DeleteSetting("VMGtoEML2")
        Catch ex As ArgumentException
        End Try
        If Not frm1.Visible Then frm1.Show()
        OptionLoad()
        AppPath = NewFolder()
    End Sub

    Friend Sub WriteAddressBook(ByVal ParamArray lines As String())
        File.WriteAllLines(Path.Combine(AppPath, "address.txt"), lines, ShiftJis)
    End Sub

    ''' <summary>Opens the address book from the main window's menu and runs act in it.</summary>
    Friend Sub InAddressBook(ByVal act As Action(Of frmAddEdit))
        Answer("frmAddEdit", Sub(f) act(CType(f, frmAddEdit)))
        frm1.アドレス帳AToolStripMenuItem.PerformClick()
        Finish()
    End Sub

    Friend Function Rows(ByVal book As frmAddEdit) As String()
        Return book.ListView1.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(1).Text & "," & i.SubItems(2).Text).ToArray()
    End Function
End Module
