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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.btnSetUserInfo = New System.Windows.Forms.Button()
        Me.btnDispHP = New System.Windows.Forms.Button()
        Me.cmbAFData = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ﾌｧｲﾙFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuQuit = New System.Windows.Forms.ToolStripMenuItem()
        Me.設定ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuUpdate = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBox1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnSetUserInfo
        '
        Me.btnSetUserInfo.Location = New System.Drawing.Point(12, 89)
        Me.btnSetUserInfo.Name = "btnSetUserInfo"
        Me.btnSetUserInfo.Size = New System.Drawing.Size(291, 27)
        Me.btnSetUserInfo.TabIndex = 0
        Me.btnSetUserInfo.Text = "登録情報を入力"
        Me.btnSetUserInfo.UseVisualStyleBackColor = True
        '
        'btnDispHP
        '
        Me.btnDispHP.Location = New System.Drawing.Point(222, 13)
        Me.btnDispHP.Name = "btnDispHP"
        Me.btnDispHP.Size = New System.Drawing.Size(60, 31)
        Me.btnDispHP.TabIndex = 2
        Me.btnDispHP.Text = "HP表示"
        Me.btnDispHP.UseVisualStyleBackColor = True
        '
        'cmbAFData
        '
        Me.cmbAFData.FormattingEnabled = True
        Me.cmbAFData.Location = New System.Drawing.Point(6, 19)
        Me.cmbAFData.MaxDropDownItems = 15
        Me.cmbAFData.Name = "cmbAFData"
        Me.cmbAFData.Size = New System.Drawing.Size(210, 21)
        Me.cmbAFData.TabIndex = 4
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmbAFData)
        Me.GroupBox1.Controls.Add(Me.btnDispHP)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 30)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(291, 53)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "アフィリエイトサイト"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ﾌｧｲﾙFToolStripMenuItem, Me.設定ToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(313, 24)
        Me.MenuStrip1.TabIndex = 8
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ﾌｧｲﾙFToolStripMenuItem
        '
        Me.ﾌｧｲﾙFToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuQuit})
        Me.ﾌｧｲﾙFToolStripMenuItem.Name = "ﾌｧｲﾙFToolStripMenuItem"
        Me.ﾌｧｲﾙFToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.ﾌｧｲﾙFToolStripMenuItem.Size = New System.Drawing.Size(47, 20)
        Me.ﾌｧｲﾙFToolStripMenuItem.Text = "ﾌｧｲﾙ"
        '
        'mnuQuit
        '
        Me.mnuQuit.Name = "mnuQuit"
        Me.mnuQuit.Size = New System.Drawing.Size(152, 22)
        Me.mnuQuit.Text = "終了"
        '
        '設定ToolStripMenuItem
        '
        Me.設定ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuUpdate})
        Me.設定ToolStripMenuItem.Name = "設定ToolStripMenuItem"
        Me.設定ToolStripMenuItem.Size = New System.Drawing.Size(47, 20)
        Me.設定ToolStripMenuItem.Text = "設定"
        '
        'mnuUpdate
        '
        Me.mnuUpdate.Name = "mnuUpdate"
        Me.mnuUpdate.Size = New System.Drawing.Size(172, 22)
        Me.mnuUpdate.Text = "登録情報の修正"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(313, 125)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnSetUserInfo)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "アフィリエイトサポート"
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnSetUserInfo As System.Windows.Forms.Button
    Friend WithEvents btnDispHP As System.Windows.Forms.Button
    Friend WithEvents cmbAFData As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ﾌｧｲﾙFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuQuit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 設定ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUpdate As System.Windows.Forms.ToolStripMenuItem

End Class
