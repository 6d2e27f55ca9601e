<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class tracuu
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
        Me.lds = New System.Windows.Forms.ListView()
        Me.Ma = New System.Windows.Forms.ColumnHeader()
        Me.Noidung = New System.Windows.Forms.ColumnHeader()
        Me.SuspendLayout()
        '
        'lds
        '
        Me.lds.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.lds.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lds.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Ma, Me.Noidung})
        Me.lds.FullRowSelect = True
        Me.lds.GridLines = True
        Me.lds.HideSelection = False
        Me.lds.HoverSelection = True
        Me.lds.Location = New System.Drawing.Point(47, 36)
        Me.lds.MultiSelect = False
        Me.lds.Name = "lds"
        Me.lds.Size = New System.Drawing.Size(751, 409)
        Me.lds.TabIndex = 0
        Me.lds.UseCompatibleStateImageBehavior = False
        Me.lds.View = System.Windows.Forms.View.List
        '
        'Ma
        '
        Me.Ma.Text = "Mã"
        '
        'Noidung
        '
        Me.Noidung.Text = "Nội dung"
        '
        'tracuu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(860, 494)
        Me.Controls.Add(Me.lds)
        Me.Name = "tracuu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "tracuu"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lds As System.Windows.Forms.ListView
    Friend WithEvents Ma As System.Windows.Forms.ColumnHeader
    Friend WithEvents Noidung As System.Windows.Forms.ColumnHeader
End Class
