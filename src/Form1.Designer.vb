<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.فایلToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.بازکردنToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ذخیرهToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.تبدیلToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ازاکسلToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ازاکسسToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.کمکToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.دربارهToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.dgv = New System.Windows.Forms.DataGridView()
        Me.soal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pasokh = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.odl = New System.Windows.Forms.OpenFileDialog()
        Me.sfd = New System.Windows.Forms.SaveFileDialog()
        Me.جدیدToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.فایلToolStripMenuItem, Me.کمکToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(7, 2, 0, 2)
        Me.MenuStrip1.Size = New System.Drawing.Size(589, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'فایلToolStripMenuItem
        '
        Me.فایلToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.جدیدToolStripMenuItem, Me.بازکردنToolStripMenuItem, Me.ذخیرهToolStripMenuItem, Me.تبدیلToolStripMenuItem})
        Me.فایلToolStripMenuItem.Name = "فایلToolStripMenuItem"
        Me.فایلToolStripMenuItem.Size = New System.Drawing.Size(38, 20)
        Me.فایلToolStripMenuItem.Text = "فایل"
        '
        'بازکردنToolStripMenuItem
        '
        Me.بازکردنToolStripMenuItem.Name = "بازکردنToolStripMenuItem"
        Me.بازکردنToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.بازکردنToolStripMenuItem.Text = "بازکردن"
        '
        'ذخیرهToolStripMenuItem
        '
        Me.ذخیرهToolStripMenuItem.Name = "ذخیرهToolStripMenuItem"
        Me.ذخیرهToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ذخیرهToolStripMenuItem.Text = "ذخیره"
        '
        'تبدیلToolStripMenuItem
        '
        Me.تبدیلToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ازاکسلToolStripMenuItem, Me.ازاکسسToolStripMenuItem})
        Me.تبدیلToolStripMenuItem.Name = "تبدیلToolStripMenuItem"
        Me.تبدیلToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.تبدیلToolStripMenuItem.Text = "تبدیل"
        '
        'ازاکسلToolStripMenuItem
        '
        Me.ازاکسلToolStripMenuItem.Name = "ازاکسلToolStripMenuItem"
        Me.ازاکسلToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ازاکسلToolStripMenuItem.Text = "از اکسل"
        '
        'ازاکسسToolStripMenuItem
        '
        Me.ازاکسسToolStripMenuItem.Name = "ازاکسسToolStripMenuItem"
        Me.ازاکسسToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ازاکسسToolStripMenuItem.Text = "از اکسس"
        '
        'کمکToolStripMenuItem
        '
        Me.کمکToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.دربارهToolStripMenuItem})
        Me.کمکToolStripMenuItem.Name = "کمکToolStripMenuItem"
        Me.کمکToolStripMenuItem.Size = New System.Drawing.Size(49, 20)
        Me.کمکToolStripMenuItem.Text = "درباره"
        '
        'دربارهToolStripMenuItem
        '
        Me.دربارهToolStripMenuItem.Name = "دربارهToolStripMenuItem"
        Me.دربارهToolStripMenuItem.Size = New System.Drawing.Size(104, 22)
        Me.دربارهToolStripMenuItem.Text = "درباره"
        '
        'dgv
        '
        Me.dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.soal, Me.pasokh})
        Me.dgv.Location = New System.Drawing.Point(12, 43)
        Me.dgv.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dgv.Name = "dgv"
        Me.dgv.Size = New System.Drawing.Size(565, 479)
        Me.dgv.TabIndex = 1
        '
        'soal
        '
        Me.soal.HeaderText = "سوال"
        Me.soal.Name = "soal"
        Me.soal.Width = 250
        '
        'pasokh
        '
        Me.pasokh.HeaderText = "پاسخ"
        Me.pasokh.Name = "pasokh"
        Me.pasokh.Width = 250
        '
        'odl
        '
        Me.odl.FileName = "OpenFileDialog1"
        '
        'جدیدToolStripMenuItem
        '
        Me.جدیدToolStripMenuItem.Name = "جدیدToolStripMenuItem"
        Me.جدیدToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.جدیدToolStripMenuItem.Text = "جدید"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(589, 535)
        Me.Controls.Add(Me.dgv)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "دیکشنر ساز"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents فایلToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents بازکردنToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ذخیرهToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents تبدیلToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ازاکسلToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ازاکسسToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dgv As System.Windows.Forms.DataGridView
    Friend WithEvents odl As System.Windows.Forms.OpenFileDialog
    Friend WithEvents soal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents pasokh As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sfd As System.Windows.Forms.SaveFileDialog
    Friend WithEvents کمکToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents دربارهToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents جدیدToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
