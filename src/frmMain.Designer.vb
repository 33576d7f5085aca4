<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ファイルFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.オプションOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.アドレス帳AToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.終了XToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Txt_input = New System.Windows.Forms.TextBox()
        Me.BtnInput = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Txt_output = New System.Windows.Forms.TextBox()
        Me.BtnOutput = New System.Windows.Forms.Button()
        Me.BtnRun = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ファイルFToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.MenuStrip1.Size = New System.Drawing.Size(384, 26)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ファイルFToolStripMenuItem
        '
        Me.ファイルFToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.オプションOToolStripMenuItem, Me.アドレス帳AToolStripMenuItem, Me.ToolStripSeparator1, Me.終了XToolStripMenuItem})
        Me.ファイルFToolStripMenuItem.Name = "ファイルFToolStripMenuItem"
        Me.ファイルFToolStripMenuItem.Size = New System.Drawing.Size(85, 22)
        Me.ファイルFToolStripMenuItem.Text = "ファイル(&F)"
        '
        'オプションOToolStripMenuItem
        '
        Me.オプションOToolStripMenuItem.Image = My.Resources.Resources._option
        Me.オプションOToolStripMenuItem.Name = "オプションOToolStripMenuItem"
        Me.オプションOToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.オプションOToolStripMenuItem.Text = "オプション(&O)..."
        '
        'アドレス帳AToolStripMenuItem
        '
        Me.アドレス帳AToolStripMenuItem.Image = My.Resources.Resources.address
        Me.アドレス帳AToolStripMenuItem.Name = "アドレス帳AToolStripMenuItem"
        Me.アドレス帳AToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.アドレス帳AToolStripMenuItem.Text = "アドレス帳(&A)..."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(177, 6)
        '
        '終了XToolStripMenuItem
        '
        Me.終了XToolStripMenuItem.Image = My.Resources.Resources.close
        Me.終了XToolStripMenuItem.Name = "終了XToolStripMenuItem"
        Me.終了XToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.終了XToolStripMenuItem.Text = "終了(&X)"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "入力フォルダ"
        '
        'Txt_input
        '
        Me.Txt_input.Location = New System.Drawing.Point(12, 52)
        Me.Txt_input.Name = "Txt_input"
        Me.Txt_input.Size = New System.Drawing.Size(300, 19)
        Me.Txt_input.TabIndex = 2
        '
        'BtnInput
        '
        Me.BtnInput.Location = New System.Drawing.Point(318, 50)
        Me.BtnInput.Name = "BtnInput"
        Me.BtnInput.Size = New System.Drawing.Size(54, 23)
        Me.BtnInput.TabIndex = 3
        Me.BtnInput.Text = "参照"
        Me.BtnInput.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 84)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 12)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "出力先フォルダ"
        '
        'Txt_output
        '
        Me.Txt_output.Location = New System.Drawing.Point(12, 100)
        Me.Txt_output.Name = "Txt_output"
        Me.Txt_output.Size = New System.Drawing.Size(300, 19)
        Me.Txt_output.TabIndex = 5
        '
        'BtnOutput
        '
        Me.BtnOutput.Location = New System.Drawing.Point(318, 98)
        Me.BtnOutput.Name = "BtnOutput"
        Me.BtnOutput.Size = New System.Drawing.Size(54, 23)
        Me.BtnOutput.TabIndex = 6
        Me.BtnOutput.Text = "参照"
        Me.BtnOutput.UseVisualStyleBackColor = True
        '
        'BtnRun
        '
        Me.BtnRun.Image = My.Resources.Resources.vmgtoeml
        Me.BtnRun.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnRun.Location = New System.Drawing.Point(292, 136)
        Me.BtnRun.Name = "BtnRun"
        Me.BtnRun.Size = New System.Drawing.Size(80, 28)
        Me.BtnRun.TabIndex = 7
        Me.BtnRun.Text = "実行"
        Me.BtnRun.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnRun.UseVisualStyleBackColor = True
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 176)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Txt_input)
        Me.Controls.Add(Me.BtnInput)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Txt_output)
        Me.Controls.Add(Me.BtnOutput)
        Me.Controls.Add(Me.BtnRun)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "VMGtoEML2"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ファイルFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents オプションOToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents アドレス帳AToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 終了XToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Txt_input As System.Windows.Forms.TextBox
    Friend WithEvents BtnInput As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Txt_output As System.Windows.Forms.TextBox
    Friend WithEvents BtnOutput As System.Windows.Forms.Button
    Friend WithEvents BtnRun As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
End Class
