Option Explicit On
''' <summary>
''' アドレス帳の追加・修正ダイアログ。addExecName と addExecAddress を受け取り、OK で書き戻す
''' </summary>
Public Class frmAddEdit2

    Private Sub frmAddEdit2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.txtName.Text = addExecName
        Me.txtAddress.Text = addExecAddress
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        addExecName = Me.txtName.Text
        addExecAddress = Me.txtAddress.Text
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub frmAddEdit2_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Cancel and the close box leave the address book unchanged.
        If Me.DialogResult <> Windows.Forms.DialogResult.OK Then addExecMode = "cancel"
    End Sub
End Class
