<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Chinh
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.CấpTỉnhToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BáoCáoLiênNgànhIToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BáoCáoLiênNgànhPhầnIIToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CấpHuyệnToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BáoCáoLiênNgànhPhần1ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.BáoCáoLiênNgànhPhầnIIToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TổngHợpHaiCấpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BáoCáoLiênNgànhPhần1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.BáoCáoLiênNgànhPhầnIIToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ThoátToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tieudebieu = New System.Windows.Forms.Label()
        Me.Lcoquan = New System.Windows.Forms.Label()
        Me.Lky = New System.Windows.Forms.Label()
        Me.Lthongbao = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CấpTỉnhToolStripMenuItem, Me.CấpHuyệnToolStripMenuItem, Me.TổngHợpHaiCấpToolStripMenuItem, Me.ThoátToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(4, 2, 0, 2)
        Me.MenuStrip1.Size = New System.Drawing.Size(644, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'CấpTỉnhToolStripMenuItem
        '
        Me.CấpTỉnhToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BáoCáoLiênNgànhIToolStripMenuItem, Me.ToolStripSeparator1, Me.BáoCáoLiênNgànhPhầnIIToolStripMenuItem})
        Me.CấpTỉnhToolStripMenuItem.Name = "CấpTỉnhToolStripMenuItem"
        Me.CấpTỉnhToolStripMenuItem.Size = New System.Drawing.Size(64, 20)
        Me.CấpTỉnhToolStripMenuItem.Text = "Cấp tỉnh"
        '
        'BáoCáoLiênNgànhIToolStripMenuItem
        '
        Me.BáoCáoLiênNgànhIToolStripMenuItem.Name = "BáoCáoLiênNgànhIToolStripMenuItem"
        Me.BáoCáoLiênNgànhIToolStripMenuItem.Size = New System.Drawing.Size(214, 22)
        Me.BáoCáoLiênNgànhIToolStripMenuItem.Text = "Báo cáo liên ngành I"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(211, 6)
        '
        'BáoCáoLiênNgànhPhầnIIToolStripMenuItem
        '
        Me.BáoCáoLiênNgànhPhầnIIToolStripMenuItem.Name = "BáoCáoLiênNgànhPhầnIIToolStripMenuItem"
        Me.BáoCáoLiênNgànhPhầnIIToolStripMenuItem.Size = New System.Drawing.Size(214, 22)
        Me.BáoCáoLiênNgànhPhầnIIToolStripMenuItem.Text = "Báo cáo liên ngành Phần II"
        '
        'CấpHuyệnToolStripMenuItem
        '
        Me.CấpHuyệnToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BáoCáoLiênNgànhPhần1ToolStripMenuItem1, Me.ToolStripSeparator2, Me.BáoCáoLiênNgànhPhầnIIToolStripMenuItem2})
        Me.CấpHuyệnToolStripMenuItem.Name = "CấpHuyệnToolStripMenuItem"
        Me.CấpHuyệnToolStripMenuItem.Size = New System.Drawing.Size(76, 20)
        Me.CấpHuyệnToolStripMenuItem.Text = "Cấp huyện"
        '
        'BáoCáoLiênNgànhPhần1ToolStripMenuItem1
        '
        Me.BáoCáoLiênNgànhPhần1ToolStripMenuItem1.Name = "BáoCáoLiênNgànhPhần1ToolStripMenuItem1"
        Me.BáoCáoLiênNgànhPhần1ToolStripMenuItem1.Size = New System.Drawing.Size(214, 22)
        Me.BáoCáoLiênNgànhPhần1ToolStripMenuItem1.Text = "Báo cáo liên ngành Phần I"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(211, 6)
        '
        'BáoCáoLiênNgànhPhầnIIToolStripMenuItem2
        '
        Me.BáoCáoLiênNgànhPhầnIIToolStripMenuItem2.Name = "BáoCáoLiênNgànhPhầnIIToolStripMenuItem2"
        Me.BáoCáoLiênNgànhPhầnIIToolStripMenuItem2.Size = New System.Drawing.Size(214, 22)
        Me.BáoCáoLiênNgànhPhầnIIToolStripMenuItem2.Text = "Báo cáo liên ngành Phần II"
        '
        'TổngHợpHaiCấpToolStripMenuItem
        '
        Me.TổngHợpHaiCấpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BáoCáoLiênNgànhPhần1ToolStripMenuItem, Me.ToolStripSeparator3, Me.BáoCáoLiênNgànhPhầnIIToolStripMenuItem1})
        Me.TổngHợpHaiCấpToolStripMenuItem.Name = "TổngHợpHaiCấpToolStripMenuItem"
        Me.TổngHợpHaiCấpToolStripMenuItem.Size = New System.Drawing.Size(111, 20)
        Me.TổngHợpHaiCấpToolStripMenuItem.Text = "Tổng hợp hai cấp"
        '
        'BáoCáoLiênNgànhPhần1ToolStripMenuItem
        '
        Me.BáoCáoLiênNgànhPhần1ToolStripMenuItem.Name = "BáoCáoLiênNgànhPhần1ToolStripMenuItem"
        Me.BáoCáoLiênNgànhPhần1ToolStripMenuItem.Size = New System.Drawing.Size(214, 22)
        Me.BáoCáoLiênNgànhPhần1ToolStripMenuItem.Text = "Báo cáo liên ngành Phần I"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(211, 6)
        '
        'BáoCáoLiênNgànhPhầnIIToolStripMenuItem1
        '
        Me.BáoCáoLiênNgànhPhầnIIToolStripMenuItem1.Name = "BáoCáoLiênNgànhPhầnIIToolStripMenuItem1"
        Me.BáoCáoLiênNgànhPhầnIIToolStripMenuItem1.Size = New System.Drawing.Size(214, 22)
        Me.BáoCáoLiênNgànhPhầnIIToolStripMenuItem1.Text = "Báo cáo liên ngành Phần II"
        '
        'ThoátToolStripMenuItem
        '
        Me.ThoátToolStripMenuItem.Name = "ThoátToolStripMenuItem"
        Me.ThoátToolStripMenuItem.Size = New System.Drawing.Size(49, 20)
        Me.ThoátToolStripMenuItem.Text = "Thoát"
        '
        'tieudebieu
        '
        Me.tieudebieu.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tieudebieu.AutoSize = True
        Me.tieudebieu.BackColor = System.Drawing.SystemColors.Control
        Me.tieudebieu.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tieudebieu.Location = New System.Drawing.Point(8, 57)
        Me.tieudebieu.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.tieudebieu.Name = "tieudebieu"
        Me.tieudebieu.Size = New System.Drawing.Size(54, 16)
        Me.tieudebieu.TabIndex = 3
        Me.tieudebieu.Text = "VKSND"
        Me.tieudebieu.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Lcoquan
        '
        Me.Lcoquan.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lcoquan.AutoSize = True
        Me.Lcoquan.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lcoquan.Location = New System.Drawing.Point(263, 184)
        Me.Lcoquan.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lcoquan.Name = "Lcoquan"
        Me.Lcoquan.Size = New System.Drawing.Size(66, 24)
        Me.Lcoquan.TabIndex = 4
        Me.Lcoquan.Text = "Label1"
        '
        'Lky
        '
        Me.Lky.AutoSize = True
        Me.Lky.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lky.Location = New System.Drawing.Point(135, 119)
        Me.Lky.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lky.Name = "Lky"
        Me.Lky.Size = New System.Drawing.Size(92, 20)
        Me.Lky.TabIndex = 5
        Me.Lky.Text = "Kỳ thống kê"
        '
        'Lthongbao
        '
        Me.Lthongbao.AutoSize = True
        Me.Lthongbao.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lthongbao.ForeColor = System.Drawing.Color.Tomato
        Me.Lthongbao.Location = New System.Drawing.Point(384, 60)
        Me.Lthongbao.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lthongbao.Name = "Lthongbao"
        Me.Lthongbao.Size = New System.Drawing.Size(0, 16)
        Me.Lthongbao.TabIndex = 6
        '
        'Chinh
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(644, 322)
        Me.Controls.Add(Me.Lthongbao)
        Me.Controls.Add(Me.Lky)
        Me.Controls.Add(Me.Lcoquan)
        Me.Controls.Add(Me.tieudebieu)
        Me.Controls.Add(Me.MenuStrip1)
        Me.ForeColor = System.Drawing.Color.Navy
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "Chinh"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents CấpHuyệnToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ThoátToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tieudebieu As System.Windows.Forms.Label
    Friend WithEvents Lcoquan As System.Windows.Forms.Label
    Friend WithEvents Lky As System.Windows.Forms.Label
    Friend WithEvents CấpTỉnhToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TổngHợpHaiCấpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Lthongbao As Label
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents BáoCáoLiênNgànhPhầnIIToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BáoCáoLiênNgànhPhần1ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents BáoCáoLiênNgànhPhầnIIToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents BáoCáoLiênNgànhIToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BáoCáoLiênNgànhPhần1ToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents BáoCáoLiênNgànhPhầnIIToolStripMenuItem2 As ToolStripMenuItem
End Class
