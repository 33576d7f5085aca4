Option Explicit On
Public Class frmMain

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' address.txt lives beside the program.
        AppPath = Application.StartupPath

        Call OptionLoad()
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
End Class
