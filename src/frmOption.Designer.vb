<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOption
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing Then
				If Not components Is Nothing Then
					components.Dispose()
				End If
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
    Public WithEvents Picture1 As System.Windows.Forms.Panel
    Public WithEvents BtnFolder As System.Windows.Forms.Button
    Friend WithEvents txtFolderPath As System.Windows.Forms.TextBox
    Public WithEvents FolderPath As System.Windows.Forms.CheckBox
    Public WithEvents FolderGene As System.Windows.Forms.CheckBox
    Public WithEvents AddressEdit As System.Windows.Forms.CheckBox
    Public WithEvents Option1 As System.Windows.Forms.RadioButton
    Public WithEvents SubjectEdit As System.Windows.Forms.CheckBox
    Public WithEvents Option2 As System.Windows.Forms.RadioButton
    Public WithEvents txtSubjectByte As System.Windows.Forms.TextBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents btnDo As System.Windows.Forms.Button
    Public WithEvents btnCancel As System.Windows.Forms.Button
    Public WithEvents btnOk As System.Windows.Forms.Button
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOption))
        Me.Picture1 = New System.Windows.Forms.Panel
        Me.BtnFolder = New System.Windows.Forms.Button
        Me.txtFolderPath = New System.Windows.Forms.TextBox
        Me.FolderPath = New System.Windows.Forms.CheckBox
        Me.FolderGene = New System.Windows.Forms.CheckBox
        Me.AddressEdit = New System.Windows.Forms.CheckBox
        Me.Option1 = New System.Windows.Forms.RadioButton
        Me.SubjectEdit = New System.Windows.Forms.CheckBox
        Me.Option2 = New System.Windows.Forms.RadioButton
        Me.txtSubjectByte = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnDo = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOk = New System.Windows.Forms.Button
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.Picture1.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.SystemColors.Control
        Me.Picture1.Controls.Add(Me.BtnFolder)
        Me.Picture1.Controls.Add(Me.txtFolderPath)
        Me.Picture1.Controls.Add(Me.FolderPath)
        Me.Picture1.Controls.Add(Me.FolderGene)
        Me.Picture1.Controls.Add(Me.AddressEdit)
        Me.Picture1.Controls.Add(Me.Option1)
        Me.Picture1.Controls.Add(Me.SubjectEdit)
        Me.Picture1.Controls.Add(Me.Option2)
        Me.Picture1.Controls.Add(Me.txtSubjectByte)
        Me.Picture1.Controls.Add(Me.Label1)
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(8, 16)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(320, 176)
        Me.Picture1.TabIndex = 9
        Me.Picture1.TabStop = True
        '
        'BtnFolder
        '
        Me.BtnFolder.BackColor = System.Drawing.SystemColors.Control
        Me.BtnFolder.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnFolder.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnFolder.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnFolder.Location = New System.Drawing.Point(264, 144)
        Me.BtnFolder.Name = "BtnFolder"
        Me.BtnFolder.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnFolder.Size = New System.Drawing.Size(40, 20)
        Me.BtnFolder.TabIndex = 30
        Me.BtnFolder.Text = "参照"
        Me.BtnFolder.UseVisualStyleBackColor = False
        '
        'txtFolderPath
        '
        Me.txtFolderPath.Location = New System.Drawing.Point(40, 144)
        Me.txtFolderPath.Name = "txtFolderPath"
        Me.txtFolderPath.Size = New System.Drawing.Size(216, 19)
        Me.txtFolderPath.TabIndex = 13
        Me.txtFolderPath.Text = "TextBox1"
        '
        'FolderPath
        '
        Me.FolderPath.BackColor = System.Drawing.SystemColors.Control
        Me.FolderPath.Checked = True
        Me.FolderPath.CheckState = System.Windows.Forms.CheckState.Checked
        Me.FolderPath.Cursor = System.Windows.Forms.Cursors.Default
        Me.FolderPath.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FolderPath.Location = New System.Drawing.Point(16, 120)
        Me.FolderPath.Name = "FolderPath"
        Me.FolderPath.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FolderPath.Size = New System.Drawing.Size(271, 16)
        Me.FolderPath.TabIndex = 12
        Me.FolderPath.Text = "出力先フォルダを固定"
        Me.FolderPath.UseVisualStyleBackColor = False
        '
        'FolderGene
        '
        Me.FolderGene.BackColor = System.Drawing.SystemColors.Control
        Me.FolderGene.Checked = True
        Me.FolderGene.CheckState = System.Windows.Forms.CheckState.Checked
        Me.FolderGene.Cursor = System.Windows.Forms.Cursors.Default
        Me.FolderGene.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FolderGene.Location = New System.Drawing.Point(16, 96)
        Me.FolderGene.Name = "FolderGene"
        Me.FolderGene.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FolderGene.Size = New System.Drawing.Size(271, 16)
        Me.FolderGene.TabIndex = 11
        Me.FolderGene.Text = "実行時にフォルダを自動生成"
        Me.FolderGene.UseVisualStyleBackColor = False
        '
        'AddressEdit
        '
        Me.AddressEdit.BackColor = System.Drawing.SystemColors.Control
        Me.AddressEdit.Checked = True
        Me.AddressEdit.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AddressEdit.Cursor = System.Windows.Forms.Cursors.Default
        Me.AddressEdit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AddressEdit.Location = New System.Drawing.Point(16, 8)
        Me.AddressEdit.Name = "AddressEdit"
        Me.AddressEdit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AddressEdit.Size = New System.Drawing.Size(271, 16)
        Me.AddressEdit.TabIndex = 9
        Me.AddressEdit.Text = "メールアドレスの編集を行う"
        Me.AddressEdit.UseVisualStyleBackColor = False
        '
        'Option1
        '
        Me.Option1.BackColor = System.Drawing.SystemColors.Control
        Me.Option1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Option1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option1.Location = New System.Drawing.Point(43, 72)
        Me.Option1.Name = "Option1"
        Me.Option1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option1.Size = New System.Drawing.Size(165, 15)
        Me.Option1.TabIndex = 8
        Me.Option1.TabStop = True
        Me.Option1.Text = "SMSのみ"
        Me.Option1.UseVisualStyleBackColor = False
        '
        'SubjectEdit
        '
        Me.SubjectEdit.BackColor = System.Drawing.SystemColors.Control
        Me.SubjectEdit.Checked = True
        Me.SubjectEdit.CheckState = System.Windows.Forms.CheckState.Checked
        Me.SubjectEdit.Cursor = System.Windows.Forms.Cursors.Default
        Me.SubjectEdit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SubjectEdit.Location = New System.Drawing.Point(16, 32)
        Me.SubjectEdit.Name = "SubjectEdit"
        Me.SubjectEdit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SubjectEdit.Size = New System.Drawing.Size(176, 16)
        Me.SubjectEdit.TabIndex = 7
        Me.SubjectEdit.Text = "Subjectが空白の時、本文の頭"
        Me.SubjectEdit.UseVisualStyleBackColor = False
        '
        'Option2
        '
        Me.Option2.BackColor = System.Drawing.SystemColors.Control
        Me.Option2.Checked = True
        Me.Option2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Option2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option2.Location = New System.Drawing.Point(43, 52)
        Me.Option2.Name = "Option2"
        Me.Option2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option2.Size = New System.Drawing.Size(133, 16)
        Me.Option2.TabIndex = 6
        Me.Option2.TabStop = True
        Me.Option2.Text = "全てのメッセージ"
        Me.Option2.UseVisualStyleBackColor = False
        '
        'txtSubjectByte
        '
        Me.txtSubjectByte.AcceptsReturn = True
        Me.txtSubjectByte.BackColor = System.Drawing.SystemColors.Window
        Me.txtSubjectByte.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSubjectByte.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSubjectByte.Location = New System.Drawing.Point(192, 32)
        Me.txtSubjectByte.MaxLength = 2
        Me.txtSubjectByte.Name = "txtSubjectByte"
        Me.txtSubjectByte.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSubjectByte.Size = New System.Drawing.Size(22, 19)
        Me.txtSubjectByte.TabIndex = 5
        Me.txtSubjectByte.Text = "10"
        Me.txtSubjectByte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(216, 34)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(101, 16)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "文字分を設定する"
        '
        'btnDo
        '
        Me.btnDo.BackColor = System.Drawing.SystemColors.Control
        Me.btnDo.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnDo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnDo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnDo.Location = New System.Drawing.Point(268, 217)
        Me.btnDo.Name = "btnDo"
        Me.btnDo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnDo.Size = New System.Drawing.Size(81, 23)
        Me.btnDo.TabIndex = 12
        Me.btnDo.Text = "適用"
        Me.btnDo.UseVisualStyleBackColor = False
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.SystemColors.Control
        Me.btnCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnCancel.Location = New System.Drawing.Point(180, 217)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnCancel.Size = New System.Drawing.Size(81, 23)
        Me.btnCancel.TabIndex = 10
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'btnOk
        '
        Me.btnOk.BackColor = System.Drawing.SystemColors.Control
        Me.btnOk.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnOk.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnOk.Location = New System.Drawing.Point(92, 217)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnOk.Size = New System.Drawing.Size(81, 23)
        Me.btnOk.TabIndex = 9
        Me.btnOk.Text = "OK"
        Me.btnOk.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.Picture1)
        Me.Frame1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(12, 9)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(336, 200)
        Me.Frame1.TabIndex = 11
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "動　作"
        '
        'frmOption
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(360, 249)
        Me.Controls.Add(Me.btnDo)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.Frame1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOption"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "環境設定"
        Me.Picture1.ResumeLayout(False)
        Me.Picture1.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
