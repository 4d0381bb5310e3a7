<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.startbtn = New System.Windows.Forms.Button()
        Me.resetbtn = New System.Windows.Forms.Button()
        Me.keta1 = New System.Windows.Forms.TextBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.終了XToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.バージョンToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.バージョンToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.keta4 = New System.Windows.Forms.TextBox()
        Me.keta3 = New System.Windows.Forms.TextBox()
        Me.keta2 = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.yosouDisplay = New System.Windows.Forms.TextBox()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'startbtn
        '
        Me.startbtn.Location = New System.Drawing.Point(12, 15)
        Me.startbtn.Name = "startbtn"
        Me.startbtn.Size = New System.Drawing.Size(116, 45)
        Me.startbtn.TabIndex = 0
        Me.startbtn.Text = "スタート"
        Me.startbtn.UseVisualStyleBackColor = True
        '
        'resetbtn
        '
        Me.resetbtn.Location = New System.Drawing.Point(12, 76)
        Me.resetbtn.Name = "resetbtn"
        Me.resetbtn.Size = New System.Drawing.Size(116, 45)
        Me.resetbtn.TabIndex = 1
        Me.resetbtn.Text = "リセット"
        Me.resetbtn.UseVisualStyleBackColor = True
        '
        'keta1
        '
        Me.keta1.BackColor = System.Drawing.Color.White
        Me.keta1.Cursor = System.Windows.Forms.Cursors.Cross
        Me.keta1.Font = New System.Drawing.Font("MS UI Gothic", 56.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.keta1.ForeColor = System.Drawing.Color.Blue
        Me.keta1.Location = New System.Drawing.Point(74, 56)
        Me.keta1.Name = "keta1"
        Me.keta1.ReadOnly = True
        Me.keta1.Size = New System.Drawing.Size(69, 82)
        Me.keta1.TabIndex = 3
        Me.keta1.TabStop = False
        Me.keta1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.LightGray
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.バージョンToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(478, 26)
        Me.MenuStrip1.TabIndex = 7
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.終了XToolStripMenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(85, 22)
        Me.ToolStripMenuItem1.Text = "ファイル(&F)"
        '
        '終了XToolStripMenuItem
        '
        Me.終了XToolStripMenuItem.Name = "終了XToolStripMenuItem"
        Me.終了XToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.終了XToolStripMenuItem.Text = "終了(&X)"
        '
        'バージョンToolStripMenuItem
        '
        Me.バージョンToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.バージョンToolStripMenuItem1})
        Me.バージョンToolStripMenuItem.Name = "バージョンToolStripMenuItem"
        Me.バージョンToolStripMenuItem.Size = New System.Drawing.Size(75, 22)
        Me.バージョンToolStripMenuItem.Text = "ヘルプ(&H)"
        '
        'バージョンToolStripMenuItem1
        '
        Me.バージョンToolStripMenuItem1.Name = "バージョンToolStripMenuItem1"
        Me.バージョンToolStripMenuItem1.Size = New System.Drawing.Size(154, 22)
        Me.バージョンToolStripMenuItem1.Text = "バージョン(&A)"
        '
        'keta4
        '
        Me.keta4.BackColor = System.Drawing.Color.White
        Me.keta4.Cursor = System.Windows.Forms.Cursors.Cross
        Me.keta4.Font = New System.Drawing.Font("MS UI Gothic", 56.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.keta4.ForeColor = System.Drawing.Color.Blue
        Me.keta4.Location = New System.Drawing.Point(336, 56)
        Me.keta4.Name = "keta4"
        Me.keta4.ReadOnly = True
        Me.keta4.Size = New System.Drawing.Size(69, 82)
        Me.keta4.TabIndex = 6
        Me.keta4.TabStop = False
        Me.keta4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'keta3
        '
        Me.keta3.BackColor = System.Drawing.Color.White
        Me.keta3.Cursor = System.Windows.Forms.Cursors.Cross
        Me.keta3.Font = New System.Drawing.Font("MS UI Gothic", 56.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.keta3.ForeColor = System.Drawing.Color.Blue
        Me.keta3.Location = New System.Drawing.Point(248, 56)
        Me.keta3.Name = "keta3"
        Me.keta3.ReadOnly = True
        Me.keta3.Size = New System.Drawing.Size(69, 82)
        Me.keta3.TabIndex = 5
        Me.keta3.TabStop = False
        Me.keta3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'keta2
        '
        Me.keta2.BackColor = System.Drawing.Color.White
        Me.keta2.Cursor = System.Windows.Forms.Cursors.Cross
        Me.keta2.Font = New System.Drawing.Font("MS UI Gothic", 56.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.keta2.ForeColor = System.Drawing.Color.Blue
        Me.keta2.Location = New System.Drawing.Point(160, 56)
        Me.keta2.Name = "keta2"
        Me.keta2.ReadOnly = True
        Me.keta2.Size = New System.Drawing.Size(69, 82)
        Me.keta2.TabIndex = 4
        Me.keta2.TabStop = False
        Me.keta2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.resetbtn)
        Me.Panel1.Controls.Add(Me.startbtn)
        Me.Panel1.Location = New System.Drawing.Point(320, 164)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(140, 135)
        Me.Panel1.TabIndex = 8
        '
        'yosouDisplay
        '
        Me.yosouDisplay.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.yosouDisplay.Location = New System.Drawing.Point(74, 164)
        Me.yosouDisplay.Multiline = True
        Me.yosouDisplay.Name = "yosouDisplay"
        Me.yosouDisplay.ReadOnly = True
        Me.yosouDisplay.Size = New System.Drawing.Size(226, 135)
        Me.yosouDisplay.TabIndex = 2
        Me.yosouDisplay.TabStop = False
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(478, 320)
        Me.Controls.Add(Me.yosouDisplay)
        Me.Controls.Add(Me.keta4)
        Me.Controls.Add(Me.keta3)
        Me.Controls.Add(Me.keta2)
        Me.Controls.Add(Me.keta1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "NUMBERS4 HITTER"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents startbtn As System.Windows.Forms.Button
    Friend WithEvents resetbtn As System.Windows.Forms.Button
    Friend WithEvents keta1 As System.Windows.Forms.TextBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents バージョンToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents keta4 As System.Windows.Forms.TextBox
    Friend WithEvents keta3 As System.Windows.Forms.TextBox
    Friend WithEvents keta2 As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents バージョンToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents yosouDisplay As System.Windows.Forms.TextBox
    Friend WithEvents 終了XToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
